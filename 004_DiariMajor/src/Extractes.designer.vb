Partial Class Extractes
    Inherits System.Windows.Forms.Form

    'NOTA: el procediment següent és obligatori per al Dissenyador de Windows Forms
    'Es pot modificar utilitzant el Dissenyador de Windows Forms.  
    'No l'ha de modificar amb l'editor de codi.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Extractes))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.TBTNou = New System.Windows.Forms.ToolStripButton
        Me.TBTVisualitzar = New System.Windows.Forms.ToolStripButton
        Me.TBTImprimir = New System.Windows.Forms.ToolStripButton
        Me.TBTExportar = New System.Windows.Forms.ToolStripButton
        Me.BTRefAjuda = New System.Windows.Forms.ToolStripButton
        Me.TBTCalculadora = New System.Windows.Forms.ToolStripButton
        Me.GBComptes = New System.Windows.Forms.GroupBox
        Me.BTAjuda2 = New System.Windows.Forms.Button
        Me.BtAjuda1 = New System.Windows.Forms.Button
        Me.TxtDescComp2 = New System.Windows.Forms.TextBox
        Me.TxtDescComp1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtCompteMax = New ControlsNetHermes.G2MaskedTextBox
        Me.TxtCompteMin = New ControlsNetHermes.G2MaskedTextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.DataMax = New System.Windows.Forms.DateTimePicker
        Me.DataMin = New System.Windows.Forms.DateTimePicker
        Me.RDComptesSaldo = New System.Windows.Forms.RadioButton
        Me.RDComptesMoviment = New System.Windows.Forms.RadioButton
        Me.RDTotsElsComptes = New System.Windows.Forms.RadioButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cbDesdInici = New System.Windows.Forms.CheckBox
        Me.cbMesActual = New System.Windows.Forms.CheckBox
        Me.DataMinOp = New System.Windows.Forms.DateTimePicker
        Me.cbSenseSdoAnt = New System.Windows.Forms.CheckBox
        Me.cbMovDates = New System.Windows.Forms.CheckBox
        Me.CBCentreCost = New System.Windows.Forms.ComboBox
        Me.DatasetGral = New DataSetGeneral.DatasetGral
        Me.LCentreCost = New System.Windows.Forms.Label
        Me.DataMaxOp = New System.Windows.Forms.DateTimePicker
        Me.Label14 = New System.Windows.Forms.Label
        Me.CbDiaris = New System.Windows.Forms.ComboBox
        Me.DsGeneral = New DsDades
        Me.TxtOpMin = New ControlsNetHermes.G2MaskedTextBox
        Me.TxtOpMax = New ControlsNetHermes.G2MaskedTextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.CbDivisa = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.CBComptApunts = New System.Windows.Forms.CheckBox
        Me.CBSalt = New System.Windows.Forms.CheckBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.RBColumnesCredit = New System.Windows.Forms.RadioButton
        Me.RBColumnesDebit = New System.Windows.Forms.RadioButton
        Me.RBColumnesComplert = New System.Windows.Forms.RadioButton
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.RbSalNo = New System.Windows.Forms.RadioButton
        Me.RbSalSi = New System.Windows.Forms.RadioButton
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.RbConciliat = New System.Windows.Forms.RadioButton
        Me.RbCompost = New System.Windows.Forms.RadioButton
        Me.RbComplert = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.RbNum = New System.Windows.Forms.RadioButton
        Me.RbData = New System.Windows.Forms.RadioButton
        Me.BtVisualitzar = New System.Windows.Forms.Button
        Me.BtImprimir = New System.Windows.Forms.Button
        Me.BtExportar = New System.Windows.Forms.Button
        Me.PrintDialog = New System.Windows.Forms.PrintDialog
        Me.BTGuardarPresentacio = New System.Windows.Forms.Button
        Me.BTGraellaApunts = New System.Windows.Forms.Button
        Me.BTConciliar = New System.Windows.Forms.Button
        Me.btnVisJalmera = New System.Windows.Forms.Button
        Me.btnImpJalmera = New System.Windows.Forms.Button
        Me.btnExpJalmera = New System.Windows.Forms.Button
        Me.btnModJalmera = New System.Windows.Forms.Button
        Me.cbAnyAnterior = New System.Windows.Forms.CheckBox
        Me.ToolStrip1.SuspendLayout()
        Me.GBComptes.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DatasetGral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsGeneral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TBTNou, Me.TBTVisualitzar, Me.TBTImprimir, Me.TBTExportar, Me.BTRefAjuda, Me.TBTCalculadora})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.ToolStrip1.Size = New System.Drawing.Size(644, 25)
        Me.ToolStrip1.TabIndex = 1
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
        Me.TBTVisualitzar.Text = "ToolStripButton2"
        Me.TBTVisualitzar.ToolTipText = "Visualitzar extracte"
        '
        'TBTImprimir
        '
        Me.TBTImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTImprimir.Image = My.Resources.Resources.Impressora
        Me.TBTImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTImprimir.Name = "TBTImprimir"
        Me.TBTImprimir.Size = New System.Drawing.Size(23, 22)
        Me.TBTImprimir.Text = "ToolStripButton3"
        Me.TBTImprimir.ToolTipText = "Imprimir extracte"
        '
        'TBTExportar
        '
        Me.TBTExportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTExportar.Image = My.Resources.Resources.exp_16
        Me.TBTExportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTExportar.Name = "TBTExportar"
        Me.TBTExportar.Size = New System.Drawing.Size(23, 22)
        Me.TBTExportar.Text = "Exportar"
        Me.TBTExportar.ToolTipText = "Exportar extracte"
        '
        'BTRefAjuda
        '
        Me.BTRefAjuda.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BTRefAjuda.Image = My.Resources.Resources.Interrogant2_32x32
        Me.BTRefAjuda.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BTRefAjuda.Name = "BTRefAjuda"
        Me.BTRefAjuda.Size = New System.Drawing.Size(23, 22)
        Me.BTRefAjuda.Text = "ToolStripButton1"
        Me.BTRefAjuda.ToolTipText = "Ajuda extractes"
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
        'GBComptes
        '
        Me.GBComptes.Controls.Add(Me.BTAjuda2)
        Me.GBComptes.Controls.Add(Me.BtAjuda1)
        Me.GBComptes.Controls.Add(Me.TxtDescComp2)
        Me.GBComptes.Controls.Add(Me.TxtDescComp1)
        Me.GBComptes.Controls.Add(Me.Label2)
        Me.GBComptes.Controls.Add(Me.Label1)
        Me.GBComptes.Controls.Add(Me.TxtCompteMax)
        Me.GBComptes.Controls.Add(Me.TxtCompteMin)
        Me.GBComptes.Location = New System.Drawing.Point(14, 26)
        Me.GBComptes.Margin = New System.Windows.Forms.Padding(4)
        Me.GBComptes.Name = "GBComptes"
        Me.GBComptes.Padding = New System.Windows.Forms.Padding(4)
        Me.GBComptes.Size = New System.Drawing.Size(617, 97)
        Me.GBComptes.TabIndex = 1
        Me.GBComptes.TabStop = False
        '
        'BTAjuda2
        '
        Me.BTAjuda2.Image = My.Resources.Resources.Interrogant_NET_2
        Me.BTAjuda2.Location = New System.Drawing.Point(585, 56)
        Me.BTAjuda2.Margin = New System.Windows.Forms.Padding(4)
        Me.BTAjuda2.Name = "BTAjuda2"
        Me.BTAjuda2.Size = New System.Drawing.Size(24, 23)
        Me.BTAjuda2.TabIndex = 7
        Me.BTAjuda2.UseVisualStyleBackColor = True
        '
        'BtAjuda1
        '
        Me.BtAjuda1.Image = My.Resources.Resources.Interrogant_NET_2
        Me.BtAjuda1.Location = New System.Drawing.Point(585, 20)
        Me.BtAjuda1.Margin = New System.Windows.Forms.Padding(4)
        Me.BtAjuda1.Name = "BtAjuda1"
        Me.BtAjuda1.Size = New System.Drawing.Size(24, 23)
        Me.BtAjuda1.TabIndex = 4
        Me.BtAjuda1.UseVisualStyleBackColor = True
        '
        'TxtDescComp2
        '
        Me.TxtDescComp2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescComp2.Location = New System.Drawing.Point(199, 56)
        Me.TxtDescComp2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDescComp2.MaxLength = 50
        Me.TxtDescComp2.Name = "TxtDescComp2"
        Me.TxtDescComp2.Size = New System.Drawing.Size(378, 21)
        Me.TxtDescComp2.TabIndex = 6
        '
        'TxtDescComp1
        '
        Me.TxtDescComp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescComp1.Location = New System.Drawing.Point(199, 20)
        Me.TxtDescComp1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDescComp1.MaxLength = 50
        Me.TxtDescComp1.Name = "TxtDescComp1"
        Me.TxtDescComp1.Size = New System.Drawing.Size(378, 21)
        Me.TxtDescComp1.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 56)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "fins al compte"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 23)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Del compte"
        '
        'TxtCompteMax
        '
        Me.TxtCompteMax.ColorFocus = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtCompteMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCompteMax.Location = New System.Drawing.Point(105, 56)
        Me.TxtCompteMax.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCompteMax.MaxiLength = 8
        Me.TxtCompteMax.Name = "TxtCompteMax"
        Me.TxtCompteMax.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtCompteMax.setNumericDecimal = True
        Me.TxtCompteMax.setSenseSimbols = False
        Me.TxtCompteMax.Size = New System.Drawing.Size(80, 21)
        Me.TxtCompteMax.TabIndex = 5
        '
        'TxtCompteMin
        '
        Me.TxtCompteMin.ColorFocus = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtCompteMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCompteMin.Location = New System.Drawing.Point(105, 20)
        Me.TxtCompteMin.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCompteMin.MaxiLength = 8
        Me.TxtCompteMin.Name = "TxtCompteMin"
        Me.TxtCompteMin.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtCompteMin.setNumericDecimal = True
        Me.TxtCompteMin.setSenseSimbols = False
        Me.TxtCompteMin.Size = New System.Drawing.Size(80, 21)
        Me.TxtCompteMin.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DataMax)
        Me.GroupBox1.Controls.Add(Me.DataMin)
        Me.GroupBox1.Controls.Add(Me.RDComptesSaldo)
        Me.GroupBox1.Controls.Add(Me.RDComptesMoviment)
        Me.GroupBox1.Controls.Add(Me.RDTotsElsComptes)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 130)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(617, 109)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "SELECCIÓ DE COMPTES"
        '
        'DataMax
        '
        Me.DataMax.Enabled = False
        Me.DataMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataMax.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DataMax.Location = New System.Drawing.Point(379, 51)
        Me.DataMax.Margin = New System.Windows.Forms.Padding(4)
        Me.DataMax.Name = "DataMax"
        Me.DataMax.Size = New System.Drawing.Size(101, 21)
        Me.DataMax.TabIndex = 12
        '
        'DataMin
        '
        Me.DataMin.Enabled = False
        Me.DataMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataMin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DataMin.Location = New System.Drawing.Point(239, 51)
        Me.DataMin.Margin = New System.Windows.Forms.Padding(4)
        Me.DataMin.Name = "DataMin"
        Me.DataMin.Size = New System.Drawing.Size(101, 21)
        Me.DataMin.TabIndex = 11
        '
        'RDComptesSaldo
        '
        Me.RDComptesSaldo.AutoSize = True
        Me.RDComptesSaldo.Location = New System.Drawing.Point(22, 75)
        Me.RDComptesSaldo.Margin = New System.Windows.Forms.Padding(4)
        Me.RDComptesSaldo.Name = "RDComptesSaldo"
        Me.RDComptesSaldo.Size = New System.Drawing.Size(135, 19)
        Me.RDComptesSaldo.TabIndex = 13
        Me.RDComptesSaldo.Text = "Comptes amb saldo"
        Me.RDComptesSaldo.UseVisualStyleBackColor = True
        '
        'RDComptesMoviment
        '
        Me.RDComptesMoviment.AutoSize = True
        Me.RDComptesMoviment.Location = New System.Drawing.Point(22, 49)
        Me.RDComptesMoviment.Margin = New System.Windows.Forms.Padding(4)
        Me.RDComptesMoviment.Name = "RDComptesMoviment"
        Me.RDComptesMoviment.Size = New System.Drawing.Size(209, 19)
        Me.RDComptesMoviment.TabIndex = 10
        Me.RDComptesMoviment.Text = "Comptes amb moviments entre el"
        Me.RDComptesMoviment.UseVisualStyleBackColor = True
        '
        'RDTotsElsComptes
        '
        Me.RDTotsElsComptes.AutoSize = True
        Me.RDTotsElsComptes.Checked = True
        Me.RDTotsElsComptes.Location = New System.Drawing.Point(22, 22)
        Me.RDTotsElsComptes.Margin = New System.Windows.Forms.Padding(4)
        Me.RDTotsElsComptes.Name = "RDTotsElsComptes"
        Me.RDTotsElsComptes.Size = New System.Drawing.Size(117, 19)
        Me.RDTotsElsComptes.TabIndex = 9
        Me.RDTotsElsComptes.TabStop = True
        Me.RDTotsElsComptes.Text = "Tots els comptes"
        Me.RDTotsElsComptes.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(348, 51)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(23, 15)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "i el"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbAnyAnterior)
        Me.GroupBox2.Controls.Add(Me.cbDesdInici)
        Me.GroupBox2.Controls.Add(Me.cbMesActual)
        Me.GroupBox2.Controls.Add(Me.DataMinOp)
        Me.GroupBox2.Controls.Add(Me.cbSenseSdoAnt)
        Me.GroupBox2.Controls.Add(Me.cbMovDates)
        Me.GroupBox2.Controls.Add(Me.CBCentreCost)
        Me.GroupBox2.Controls.Add(Me.LCentreCost)
        Me.GroupBox2.Controls.Add(Me.DataMaxOp)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.CbDiaris)
        Me.GroupBox2.Controls.Add(Me.TxtOpMin)
        Me.GroupBox2.Controls.Add(Me.TxtOpMax)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.CbDivisa)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 250)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(275, 261)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "FILTRES"
        '
        'cbDesdInici
        '
        Me.cbDesdInici.AutoSize = True
        Me.cbDesdInici.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDesdInici.Location = New System.Drawing.Point(7, 139)
        Me.cbDesdInici.Name = "cbDesdInici"
        Me.cbDesdInici.Size = New System.Drawing.Size(96, 19)
        Me.cbDesdInici.TabIndex = 44
        Me.cbDesdInici.Text = "Des de l'inici"
        Me.cbDesdInici.UseVisualStyleBackColor = True
        '
        'cbMesActual
        '
        Me.cbMesActual.AutoSize = True
        Me.cbMesActual.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMesActual.Location = New System.Drawing.Point(7, 89)
        Me.cbMesActual.Name = "cbMesActual"
        Me.cbMesActual.Size = New System.Drawing.Size(144, 19)
        Me.cbMesActual.TabIndex = 42
        Me.cbMesActual.Text = "Mes actual (agost'16)"
        Me.cbMesActual.UseVisualStyleBackColor = True
        '
        'DataMinOp
        '
        Me.DataMinOp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataMinOp.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DataMinOp.Location = New System.Drawing.Point(68, 61)
        Me.DataMinOp.Margin = New System.Windows.Forms.Padding(4)
        Me.DataMinOp.Name = "DataMinOp"
        Me.DataMinOp.Size = New System.Drawing.Size(92, 21)
        Me.DataMinOp.TabIndex = 19
        '
        'cbSenseSdoAnt
        '
        Me.cbSenseSdoAnt.AutoSize = True
        Me.cbSenseSdoAnt.Location = New System.Drawing.Point(7, 164)
        Me.cbSenseSdoAnt.Name = "cbSenseSdoAnt"
        Me.cbSenseSdoAnt.Size = New System.Drawing.Size(139, 19)
        Me.cbSenseSdoAnt.TabIndex = 21
        Me.cbSenseSdoAnt.Text = "Sense saldo anterior"
        Me.cbSenseSdoAnt.UseVisualStyleBackColor = True
        '
        'cbMovDates
        '
        Me.cbMovDates.AutoSize = True
        Me.cbMovDates.Location = New System.Drawing.Point(7, 64)
        Me.cbMovDates.Name = "cbMovDates"
        Me.cbMovDates.Size = New System.Drawing.Size(61, 19)
        Me.cbMovDates.TabIndex = 18
        Me.cbMovDates.Text = "Dates:"
        Me.cbMovDates.UseVisualStyleBackColor = True
        '
        'CBCentreCost
        '
        Me.CBCentreCost.DataSource = Me.DatasetGral.CentreCost
        Me.CBCentreCost.DisplayMember = "Designacio"
        Me.CBCentreCost.DropDownWidth = 200
        Me.CBCentreCost.FormattingEnabled = True
        Me.CBCentreCost.Location = New System.Drawing.Point(99, 225)
        Me.CBCentreCost.Name = "CBCentreCost"
        Me.CBCentreCost.Size = New System.Drawing.Size(122, 23)
        Me.CBCentreCost.TabIndex = 24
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
        Me.LCentreCost.Location = New System.Drawing.Point(6, 228)
        Me.LCentreCost.Name = "LCentreCost"
        Me.LCentreCost.Size = New System.Drawing.Size(85, 15)
        Me.LCentreCost.TabIndex = 41
        Me.LCentreCost.Text = "Centre de cost"
        '
        'DataMaxOp
        '
        Me.DataMaxOp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataMaxOp.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DataMaxOp.Location = New System.Drawing.Point(174, 61)
        Me.DataMaxOp.Margin = New System.Windows.Forms.Padding(4)
        Me.DataMaxOp.Name = "DataMaxOp"
        Me.DataMaxOp.Size = New System.Drawing.Size(92, 21)
        Me.DataMaxOp.TabIndex = 20
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(161, 64)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(11, 15)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "-"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'CbDiaris
        '
        Me.CbDiaris.DataSource = Me.DsGeneral.Diaris
        Me.CbDiaris.DisplayMember = "Diari"
        Me.CbDiaris.DropDownWidth = 308
        Me.CbDiaris.FormattingEnabled = True
        Me.CbDiaris.Location = New System.Drawing.Point(212, 164)
        Me.CbDiaris.Margin = New System.Windows.Forms.Padding(4)
        Me.CbDiaris.Name = "CbDiaris"
        Me.CbDiaris.Size = New System.Drawing.Size(55, 23)
        Me.CbDiaris.TabIndex = 23
        Me.CbDiaris.ValueMember = "Diari"
        Me.CbDiaris.Visible = False
        '
        'DsGeneral
        '
        Me.DsGeneral.DataSetName = "DsDades"
        Me.DsGeneral.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TxtOpMin
        '
        Me.TxtOpMin.ColorFocus = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtOpMin.Location = New System.Drawing.Point(89, 18)
        Me.TxtOpMin.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtOpMin.MaxiLength = 6
        Me.TxtOpMin.Name = "TxtOpMin"
        Me.TxtOpMin.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtOpMin.setNumericDecimal = True
        Me.TxtOpMin.setSenseSimbols = False
        Me.TxtOpMin.Size = New System.Drawing.Size(51, 21)
        Me.TxtOpMin.TabIndex = 15
        '
        'TxtOpMax
        '
        Me.TxtOpMax.ColorFocus = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtOpMax.Location = New System.Drawing.Point(174, 18)
        Me.TxtOpMax.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtOpMax.MaxiLength = 6
        Me.TxtOpMax.Name = "TxtOpMax"
        Me.TxtOpMax.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtOpMax.setNumericDecimal = True
        Me.TxtOpMax.setSenseSimbols = False
        Me.TxtOpMax.Size = New System.Drawing.Size(51, 21)
        Me.TxtOpMax.TabIndex = 16
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(144, 21)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(27, 15)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "a la"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(221, 143)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(33, 15)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "Diari"
        Me.Label13.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 20)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 15)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "De l'operació"
        '
        'CbDivisa
        '
        Me.CbDivisa.DataSource = Me.DsGeneral.Divises
        Me.CbDivisa.DisplayMember = "NomMoneda"
        Me.CbDivisa.FormattingEnabled = True
        Me.CbDivisa.Location = New System.Drawing.Point(99, 195)
        Me.CbDivisa.Margin = New System.Windows.Forms.Padding(4)
        Me.CbDivisa.Name = "CbDivisa"
        Me.CbDivisa.Size = New System.Drawing.Size(122, 23)
        Me.CbDivisa.TabIndex = 22
        Me.CbDivisa.ValueMember = "id"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(38, 198)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 15)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "Moneda"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBox8)
        Me.GroupBox3.Controls.Add(Me.GroupBox7)
        Me.GroupBox3.Controls.Add(Me.GroupBox6)
        Me.GroupBox3.Controls.Add(Me.GroupBox5)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Location = New System.Drawing.Point(365, 250)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(266, 261)
        Me.GroupBox3.TabIndex = 24
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "PRESENTACIÓ"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.CBComptApunts)
        Me.GroupBox8.Controls.Add(Me.CBSalt)
        Me.GroupBox8.Location = New System.Drawing.Point(8, 18)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(248, 34)
        Me.GroupBox8.TabIndex = 25
        Me.GroupBox8.TabStop = False
        '
        'CBComptApunts
        '
        Me.CBComptApunts.AutoSize = True
        Me.CBComptApunts.Location = New System.Drawing.Point(119, 10)
        Me.CBComptApunts.Name = "CBComptApunts"
        Me.CBComptApunts.Size = New System.Drawing.Size(127, 19)
        Me.CBComptApunts.TabIndex = 27
        Me.CBComptApunts.Text = "Comptador apunts"
        Me.CBComptApunts.UseVisualStyleBackColor = True
        '
        'CBSalt
        '
        Me.CBSalt.AutoSize = True
        Me.CBSalt.Checked = True
        Me.CBSalt.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBSalt.Location = New System.Drawing.Point(8, 10)
        Me.CBSalt.Name = "CBSalt"
        Me.CBSalt.Size = New System.Drawing.Size(105, 19)
        Me.CBSalt.TabIndex = 26
        Me.CBSalt.Text = "Salt de pàgina"
        Me.CBSalt.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.RBColumnesCredit)
        Me.GroupBox7.Controls.Add(Me.RBColumnesDebit)
        Me.GroupBox7.Controls.Add(Me.RBColumnesComplert)
        Me.GroupBox7.Location = New System.Drawing.Point(10, 190)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(246, 55)
        Me.GroupBox7.TabIndex = 38
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Selecció de columnes"
        '
        'RBColumnesCredit
        '
        Me.RBColumnesCredit.AutoSize = True
        Me.RBColumnesCredit.Location = New System.Drawing.Point(174, 23)
        Me.RBColumnesCredit.Margin = New System.Windows.Forms.Padding(4)
        Me.RBColumnesCredit.Name = "RBColumnesCredit"
        Me.RBColumnesCredit.Size = New System.Drawing.Size(57, 19)
        Me.RBColumnesCredit.TabIndex = 41
        Me.RBColumnesCredit.Text = "Crèdit"
        Me.RBColumnesCredit.UseVisualStyleBackColor = True
        '
        'RBColumnesDebit
        '
        Me.RBColumnesDebit.AutoSize = True
        Me.RBColumnesDebit.Location = New System.Drawing.Point(84, 22)
        Me.RBColumnesDebit.Margin = New System.Windows.Forms.Padding(4)
        Me.RBColumnesDebit.Name = "RBColumnesDebit"
        Me.RBColumnesDebit.Size = New System.Drawing.Size(54, 19)
        Me.RBColumnesDebit.TabIndex = 40
        Me.RBColumnesDebit.Text = "Dèbit"
        Me.RBColumnesDebit.UseVisualStyleBackColor = True
        '
        'RBColumnesComplert
        '
        Me.RBColumnesComplert.AutoSize = True
        Me.RBColumnesComplert.Checked = True
        Me.RBColumnesComplert.Location = New System.Drawing.Point(7, 21)
        Me.RBColumnesComplert.Margin = New System.Windows.Forms.Padding(4)
        Me.RBColumnesComplert.Name = "RBColumnesComplert"
        Me.RBColumnesComplert.Size = New System.Drawing.Size(75, 19)
        Me.RBColumnesComplert.TabIndex = 39
        Me.RBColumnesComplert.TabStop = True
        Me.RBColumnesComplert.Text = "Complert"
        Me.RBColumnesComplert.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RbSalNo)
        Me.GroupBox6.Controls.Add(Me.RbSalSi)
        Me.GroupBox6.Location = New System.Drawing.Point(10, 143)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Size = New System.Drawing.Size(248, 40)
        Me.GroupBox6.TabIndex = 35
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Evolució Saldo"
        '
        'RbSalNo
        '
        Me.RbSalNo.AutoSize = True
        Me.RbSalNo.Location = New System.Drawing.Point(84, 15)
        Me.RbSalNo.Margin = New System.Windows.Forms.Padding(4)
        Me.RbSalNo.Name = "RbSalNo"
        Me.RbSalNo.Size = New System.Drawing.Size(41, 19)
        Me.RbSalNo.TabIndex = 37
        Me.RbSalNo.Text = "No"
        Me.RbSalNo.UseVisualStyleBackColor = True
        '
        'RbSalSi
        '
        Me.RbSalSi.AutoSize = True
        Me.RbSalSi.Checked = True
        Me.RbSalSi.Location = New System.Drawing.Point(7, 15)
        Me.RbSalSi.Margin = New System.Windows.Forms.Padding(4)
        Me.RbSalSi.Name = "RbSalSi"
        Me.RbSalSi.Size = New System.Drawing.Size(36, 19)
        Me.RbSalSi.TabIndex = 36
        Me.RbSalSi.TabStop = True
        Me.RbSalSi.Text = "Sí"
        Me.RbSalSi.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.RbConciliat)
        Me.GroupBox5.Controls.Add(Me.RbCompost)
        Me.GroupBox5.Controls.Add(Me.RbComplert)
        Me.GroupBox5.Location = New System.Drawing.Point(10, 94)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Size = New System.Drawing.Size(248, 35)
        Me.GroupBox5.TabIndex = 31
        Me.GroupBox5.TabStop = False
        '
        'RbConciliat
        '
        Me.RbConciliat.AutoSize = True
        Me.RbConciliat.Location = New System.Drawing.Point(174, 10)
        Me.RbConciliat.Margin = New System.Windows.Forms.Padding(4)
        Me.RbConciliat.Name = "RbConciliat"
        Me.RbConciliat.Size = New System.Drawing.Size(72, 19)
        Me.RbConciliat.TabIndex = 34
        Me.RbConciliat.Text = "Conciliat"
        Me.RbConciliat.UseVisualStyleBackColor = True
        '
        'RbCompost
        '
        Me.RbCompost.AutoSize = True
        Me.RbCompost.Location = New System.Drawing.Point(84, 10)
        Me.RbCompost.Margin = New System.Windows.Forms.Padding(4)
        Me.RbCompost.Name = "RbCompost"
        Me.RbCompost.Size = New System.Drawing.Size(89, 19)
        Me.RbCompost.TabIndex = 33
        Me.RbCompost.Text = "No conciliat"
        Me.RbCompost.UseVisualStyleBackColor = True
        '
        'RbComplert
        '
        Me.RbComplert.AutoSize = True
        Me.RbComplert.Checked = True
        Me.RbComplert.Location = New System.Drawing.Point(6, 10)
        Me.RbComplert.Margin = New System.Windows.Forms.Padding(4)
        Me.RbComplert.Name = "RbComplert"
        Me.RbComplert.Size = New System.Drawing.Size(75, 19)
        Me.RbComplert.TabIndex = 32
        Me.RbComplert.TabStop = True
        Me.RbComplert.Text = "Complert"
        Me.RbComplert.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RbNum)
        Me.GroupBox4.Controls.Add(Me.RbData)
        Me.GroupBox4.Location = New System.Drawing.Point(10, 54)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(246, 34)
        Me.GroupBox4.TabIndex = 28
        Me.GroupBox4.TabStop = False
        '
        'RbNum
        '
        Me.RbNum.AutoSize = True
        Me.RbNum.Location = New System.Drawing.Point(7, 10)
        Me.RbNum.Margin = New System.Windows.Forms.Padding(4)
        Me.RbNum.Name = "RbNum"
        Me.RbNum.Size = New System.Drawing.Size(70, 19)
        Me.RbNum.TabIndex = 29
        Me.RbNum.Text = "Número"
        Me.RbNum.UseVisualStyleBackColor = True
        '
        'RbData
        '
        Me.RbData.AutoSize = True
        Me.RbData.Checked = True
        Me.RbData.Location = New System.Drawing.Point(84, 10)
        Me.RbData.Margin = New System.Windows.Forms.Padding(4)
        Me.RbData.Name = "RbData"
        Me.RbData.Size = New System.Drawing.Size(51, 19)
        Me.RbData.TabIndex = 30
        Me.RbData.TabStop = True
        Me.RbData.Text = "Data"
        Me.RbData.UseVisualStyleBackColor = True
        '
        'BtVisualitzar
        '
        Me.BtVisualitzar.Image = My.Resources.Resources.Lupa2
        Me.BtVisualitzar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtVisualitzar.Location = New System.Drawing.Point(353, 532)
        Me.BtVisualitzar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtVisualitzar.Name = "BtVisualitzar"
        Me.BtVisualitzar.Size = New System.Drawing.Size(88, 26)
        Me.BtVisualitzar.TabIndex = 45
        Me.BtVisualitzar.Text = "&Visualitzar"
        Me.BtVisualitzar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtVisualitzar.UseVisualStyleBackColor = True
        '
        'BtImprimir
        '
        Me.BtImprimir.Image = My.Resources.Resources.Impressora
        Me.BtImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtImprimir.Location = New System.Drawing.Point(449, 532)
        Me.BtImprimir.Margin = New System.Windows.Forms.Padding(4)
        Me.BtImprimir.Name = "BtImprimir"
        Me.BtImprimir.Size = New System.Drawing.Size(88, 26)
        Me.BtImprimir.TabIndex = 46
        Me.BtImprimir.Text = "&Imprimir"
        Me.BtImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtImprimir.UseVisualStyleBackColor = True
        '
        'BtExportar
        '
        Me.BtExportar.Image = My.Resources.Resources.exp_16
        Me.BtExportar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtExportar.Location = New System.Drawing.Point(543, 532)
        Me.BtExportar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtExportar.Name = "BtExportar"
        Me.BtExportar.Size = New System.Drawing.Size(88, 26)
        Me.BtExportar.TabIndex = 47
        Me.BtExportar.Text = "&Exportar"
        Me.BtExportar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtExportar.UseVisualStyleBackColor = True
        '
        'PrintDialog
        '
        Me.PrintDialog.AllowSomePages = True
        Me.PrintDialog.UseEXDialog = True
        '
        'BTGuardarPresentacio
        '
        Me.BTGuardarPresentacio.Image = My.Resources.Resources.Diskette
        Me.BTGuardarPresentacio.Location = New System.Drawing.Point(16, 531)
        Me.BTGuardarPresentacio.Name = "BTGuardarPresentacio"
        Me.BTGuardarPresentacio.Size = New System.Drawing.Size(36, 26)
        Me.BTGuardarPresentacio.TabIndex = 42
        Me.BTGuardarPresentacio.UseVisualStyleBackColor = True
        '
        'BTGraellaApunts
        '
        Me.BTGraellaApunts.Image = My.Resources.Resources.grid_split_cells
        Me.BTGraellaApunts.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTGraellaApunts.Location = New System.Drawing.Point(257, 532)
        Me.BTGraellaApunts.Margin = New System.Windows.Forms.Padding(4)
        Me.BTGraellaApunts.Name = "BTGraellaApunts"
        Me.BTGraellaApunts.Size = New System.Drawing.Size(88, 26)
        Me.BTGraellaApunts.TabIndex = 44
        Me.BTGraellaApunts.Text = "&Modificar"
        Me.BTGraellaApunts.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTGraellaApunts.UseVisualStyleBackColor = True
        Me.BTGraellaApunts.Visible = False
        '
        'BTConciliar
        '
        Me.BTConciliar.Image = My.Resources.Resources.execute
        Me.BTConciliar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTConciliar.Location = New System.Drawing.Point(115, 531)
        Me.BTConciliar.Name = "BTConciliar"
        Me.BTConciliar.Size = New System.Drawing.Size(79, 25)
        Me.BTConciliar.TabIndex = 43
        Me.BTConciliar.Text = "&Conciliar"
        Me.BTConciliar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTConciliar.UseVisualStyleBackColor = True
        '
        'btnVisJalmera
        '
        Me.btnVisJalmera.Location = New System.Drawing.Point(417, 552)
        Me.btnVisJalmera.Name = "btnVisJalmera"
        Me.btnVisJalmera.Size = New System.Drawing.Size(23, 23)
        Me.btnVisJalmera.TabIndex = 48
        Me.btnVisJalmera.Text = "V"
        Me.btnVisJalmera.UseVisualStyleBackColor = True
        Me.btnVisJalmera.Visible = False
        '
        'btnImpJalmera
        '
        Me.btnImpJalmera.Location = New System.Drawing.Point(446, 552)
        Me.btnImpJalmera.Name = "btnImpJalmera"
        Me.btnImpJalmera.Size = New System.Drawing.Size(23, 23)
        Me.btnImpJalmera.TabIndex = 49
        Me.btnImpJalmera.Text = "I"
        Me.btnImpJalmera.UseVisualStyleBackColor = True
        Me.btnImpJalmera.Visible = False
        '
        'btnExpJalmera
        '
        Me.btnExpJalmera.Location = New System.Drawing.Point(475, 552)
        Me.btnExpJalmera.Name = "btnExpJalmera"
        Me.btnExpJalmera.Size = New System.Drawing.Size(23, 23)
        Me.btnExpJalmera.TabIndex = 50
        Me.btnExpJalmera.Text = "E"
        Me.btnExpJalmera.UseVisualStyleBackColor = True
        Me.btnExpJalmera.Visible = False
        '
        'btnModJalmera
        '
        Me.btnModJalmera.Location = New System.Drawing.Point(388, 552)
        Me.btnModJalmera.Name = "btnModJalmera"
        Me.btnModJalmera.Size = New System.Drawing.Size(23, 23)
        Me.btnModJalmera.TabIndex = 51
        Me.btnModJalmera.Text = "M"
        Me.btnModJalmera.UseVisualStyleBackColor = True
        Me.btnModJalmera.Visible = False
        '
        'cbAnyAnterior
        '
        Me.cbAnyAnterior.AutoSize = True
        Me.cbAnyAnterior.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAnyAnterior.Location = New System.Drawing.Point(7, 114)
        Me.cbAnyAnterior.Name = "cbAnyAnterior"
        Me.cbAnyAnterior.Size = New System.Drawing.Size(90, 19)
        Me.cbAnyAnterior.TabIndex = 45
        Me.cbAnyAnterior.Text = "Any anterior"
        Me.cbAnyAnterior.UseVisualStyleBackColor = True
        '
        'Extractes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(644, 571)
        Me.Controls.Add(Me.btnModJalmera)
        Me.Controls.Add(Me.btnExpJalmera)
        Me.Controls.Add(Me.btnImpJalmera)
        Me.Controls.Add(Me.btnVisJalmera)
        Me.Controls.Add(Me.BTConciliar)
        Me.Controls.Add(Me.BTGraellaApunts)
        Me.Controls.Add(Me.BTGuardarPresentacio)
        Me.Controls.Add(Me.BtExportar)
        Me.Controls.Add(Me.BtImprimir)
        Me.Controls.Add(Me.BtVisualitzar)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GBComptes)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "Extractes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Extractes"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GBComptes.ResumeLayout(False)
        Me.GBComptes.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.DatasetGral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsGeneral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
