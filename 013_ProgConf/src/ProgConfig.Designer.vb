Partial Class ProgConfig
    Inherits System.Windows.Forms.Form

    'Nota: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ProgConfig))
        Me.CBXEstatOp = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TBTGuardar = New System.Windows.Forms.ToolStripButton()
        Me.TBTAjudaRef = New System.Windows.Forms.ToolStripButton()
        Me.LExercici1 = New System.Windows.Forms.Label()
        Me.LExercici2 = New System.Windows.Forms.Label()
        Me.DTIniExercici = New System.Windows.Forms.DateTimePicker()
        Me.DTFiExercici = New System.Windows.Forms.DateTimePicker()
        Me.FDImpressionsEspecials = New System.Windows.Forms.FolderBrowserDialog()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CBActivarExercicis = New System.Windows.Forms.CheckBox()
        Me.CBAplExt = New System.Windows.Forms.ComboBox()
        Me.DatasetGral = New DataSetGeneral.DatasetGral()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ObrirFitxer = New System.Windows.Forms.OpenFileDialog()
        Me.ColorsRPT = New System.Windows.Forms.ColorDialog()
        Me.BTGuardar = New System.Windows.Forms.Button()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.BTdeleteInc = New System.Windows.Forms.Button()
        Me.btnSubstCCost = New System.Windows.Forms.Button()
        Me.bDeleteOperacions = New System.Windows.Forms.Button()
        Me.bRevisarNumMajor = New System.Windows.Forms.Button()
        Me.btnSubstitCompte = New System.Windows.Forms.Button()
        Me.BTAfefirDadesTaula = New System.Windows.Forms.Button()
        Me.BTEliminarDadesTaula = New System.Windows.Forms.Button()
        Me.btRenApunt = New System.Windows.Forms.Button()
        Me.BtRenOperacions = New System.Windows.Forms.Button()
        Me.BTVerificarMajor = New System.Windows.Forms.Button()
        Me.BTVerificarBD = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.cbDesglosOberturaCC = New System.Windows.Forms.CheckBox()
        Me.BTAjudaCompte = New System.Windows.Forms.Button()
        Me.TxtDescCompteResultat = New ControlsNetHermes.G2MaskedTextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TXTGrupComptes = New ControlsNetHermes.G2MaskedTextBox()
        Me.CBConApuExerSeg = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TXTCompteResultat = New ControlsNetHermes.G2MaskedTextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtRutaBal = New System.Windows.Forms.TextBox()
        Me.BTexamina2 = New System.Windows.Forms.Button()
        Me.BTEliminarImatge = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.BTColor = New System.Windows.Forms.Button()
        Me.lcolor = New System.Windows.Forms.Label()
        Me.BuscarImatge = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PrevImatge = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtRuta = New System.Windows.Forms.TextBox()
        Me.TxtPeu = New ControlsNetHermes.G2MaskedTextBox()
        Me.BTExaminar = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.cbDigCC = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.BTCompteICompres2 = New System.Windows.Forms.Button()
        Me.pInfo2 = New System.Windows.Forms.PictureBox()
        Me.cbRecuperarVenciments = New System.Windows.Forms.CheckBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cbRecuperarCCG2 = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TXTPercentComptesIVendes3 = New ControlsNetHermes.G2MaskedTextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TXTPercentComptesIVendes2 = New ControlsNetHermes.G2MaskedTextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TXTPercentComptesIVendes = New ControlsNetHermes.G2MaskedTextBox()
        Me.BTCompteIVendes3 = New System.Windows.Forms.Button()
        Me.TXTDescCompteIVendes3 = New ControlsNetHermes.G2MaskedTextBox()
        Me.TXTComptesIVendes3 = New ControlsNetHermes.G2MaskedTextBox()
        Me.BTCompteIGIDespesesBanc = New System.Windows.Forms.Button()
        Me.TXTDescCompteIGIDespesesBanc = New ControlsNetHermes.G2MaskedTextBox()
        Me.TXTCompteIGIDespesesBanc = New ControlsNetHermes.G2MaskedTextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TxtPercentCompteICompres3 = New ControlsNetHermes.G2MaskedTextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TxtPercentCompteICompres2 = New ControlsNetHermes.G2MaskedTextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtPercentCompteICompres = New ControlsNetHermes.G2MaskedTextBox()
        Me.BTCompteDespesesBanc = New System.Windows.Forms.Button()
        Me.TXTDescCompteDespesesBanc = New ControlsNetHermes.G2MaskedTextBox()
        Me.TxtCompteDespesesBanc = New ControlsNetHermes.G2MaskedTextBox()
        Me.TXTDescCompteICompres2 = New ControlsNetHermes.G2MaskedTextBox()
        Me.TxtCompteICompres2 = New ControlsNetHermes.G2MaskedTextBox()
        Me.BTCompteIVendes = New System.Windows.Forms.Button()
        Me.TXTDescCompteIVendes = New ControlsNetHermes.G2MaskedTextBox()
        Me.BTCompteICompres = New System.Windows.Forms.Button()
        Me.TXTDescCompteICompres = New ControlsNetHermes.G2MaskedTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtCompteICompres = New ControlsNetHermes.G2MaskedTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TXTRutaAPLExt = New G2NETControls.G2TextBox()
        Me.BTExaminarAPLExt = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TXTComptesIVendes = New ControlsNetHermes.G2MaskedTextBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.pInfo = New System.Windows.Forms.PictureBox()
        Me.btnGifEsperaElimina = New System.Windows.Forms.Button()
        Me.btnGifEsperaCarrega = New System.Windows.Forms.Button()
        Me.pbGifEspera = New System.Windows.Forms.PictureBox()
        Me.lblGifEspera = New System.Windows.Forms.Label()
        Me.CBProposarCCAnterior = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.CBBloquejarApunts0 = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TXTRutaImpExp = New G2NETControls.G2TextBox()
        Me.BTRutaImpExp = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtCompteGuany = New ControlsNetHermes.G2MaskedTextBox()
        Me.CBConfigTELDAREN = New System.Windows.Forms.CheckBox()
        Me.BTConfigTELDAREN = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TXTMarcaConcil = New ControlsNetHermes.G2MaskedTextBox()
        Me.CBCentreCost = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CBDivisa = New System.Windows.Forms.CheckBox()
        Me.TxtCCostCodi = New ControlsNetHermes.G2MaskedTextBox()
        Me.TXTClauFree = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.ofdGifEspera = New System.Windows.Forms.OpenFileDialog()
        Me.Dsgral = New ConfigApp()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DatasetGral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.PrevImatge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.pInfo2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.pInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbGifEspera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        CType(Me.Dsgral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CBXEstatOp
        '
        Me.CBXEstatOp.FormattingEnabled = True
        Me.CBXEstatOp.Items.AddRange(New Object() {"Esborrany", "Diari", "Tancat"})
        Me.CBXEstatOp.Location = New System.Drawing.Point(238, 238)
        Me.CBXEstatOp.Name = "CBXEstatOp"
        Me.CBXEstatOp.Size = New System.Drawing.Size(100, 21)
        Me.CBXEstatOp.TabIndex = 2
        Me.CBXEstatOp.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(219, 179)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Estat operació"
        Me.Label1.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TBTGuardar, Me.TBTAjudaRef})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(667, 25)
        Me.ToolStrip1.TabIndex = 6
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TBTGuardar
        '
        Me.TBTGuardar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTGuardar.Image = My.Resources.Resources.Diskette
        Me.TBTGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTGuardar.Name = "TBTGuardar"
        Me.TBTGuardar.Size = New System.Drawing.Size(23, 22)
        Me.TBTGuardar.ToolTipText = "Guardar configuració"
        '
        'TBTAjudaRef
        '
        Me.TBTAjudaRef.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTAjudaRef.Image = My.Resources.Resources.Interrogant2_32x32
        Me.TBTAjudaRef.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTAjudaRef.Name = "TBTAjudaRef"
        Me.TBTAjudaRef.Size = New System.Drawing.Size(23, 22)
        Me.TBTAjudaRef.Text = "ToolStripButton1"
        Me.TBTAjudaRef.ToolTipText = "Ajuda configuració"
        '
        'LExercici1
        '
        Me.LExercici1.AutoSize = True
        Me.LExercici1.Location = New System.Drawing.Point(19, 31)
        Me.LExercici1.Name = "LExercici1"
        Me.LExercici1.Size = New System.Drawing.Size(100, 13)
        Me.LExercici1.TabIndex = 9
        Me.LExercici1.Text = "Exercici en Curs del"
        '
        'LExercici2
        '
        Me.LExercici2.AutoSize = True
        Me.LExercici2.Location = New System.Drawing.Point(218, 31)
        Me.LExercici2.Name = "LExercici2"
        Me.LExercici2.Size = New System.Drawing.Size(15, 13)
        Me.LExercici2.TabIndex = 10
        Me.LExercici2.Text = "al"
        '
        'DTIniExercici
        '
        Me.DTIniExercici.Enabled = False
        Me.DTIniExercici.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTIniExercici.Location = New System.Drawing.Point(125, 27)
        Me.DTIniExercici.Name = "DTIniExercici"
        Me.DTIniExercici.Size = New System.Drawing.Size(87, 20)
        Me.DTIniExercici.TabIndex = 11
        '
        'DTFiExercici
        '
        Me.DTFiExercici.Enabled = False
        Me.DTFiExercici.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTFiExercici.Location = New System.Drawing.Point(239, 27)
        Me.DTFiExercici.Name = "DTFiExercici"
        Me.DTFiExercici.Size = New System.Drawing.Size(87, 20)
        Me.DTFiExercici.TabIndex = 12
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CBActivarExercicis)
        Me.GroupBox1.Controls.Add(Me.LExercici1)
        Me.GroupBox1.Controls.Add(Me.LExercici2)
        Me.GroupBox1.Controls.Add(Me.DTIniExercici)
        Me.GroupBox1.Controls.Add(Me.DTFiExercici)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(332, 75)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Exercici"
        Me.GroupBox1.Visible = False
        '
        'CBActivarExercicis
        '
        Me.CBActivarExercicis.AutoSize = True
        Me.CBActivarExercicis.Location = New System.Drawing.Point(6, 30)
        Me.CBActivarExercicis.Name = "CBActivarExercicis"
        Me.CBActivarExercicis.Size = New System.Drawing.Size(15, 14)
        Me.CBActivarExercicis.TabIndex = 13
        Me.CBActivarExercicis.UseVisualStyleBackColor = True
        '
        'CBAplExt
        '
        Me.CBAplExt.DataSource = Me.DatasetGral.LlistatAplExteriors
        Me.CBAplExt.DisplayMember = "NomAplicacio"
        Me.CBAplExt.FormattingEnabled = True
        Me.CBAplExt.Location = New System.Drawing.Point(318, 493)
        Me.CBAplExt.Name = "CBAplExt"
        Me.CBAplExt.Size = New System.Drawing.Size(121, 21)
        Me.CBAplExt.TabIndex = 15
        Me.CBAplExt.ValueMember = "Id"
        Me.CBAplExt.Visible = False
        '
        'DatasetGral
        '
        Me.DatasetGral.DataSetName = "DatasetGral"
        Me.DatasetGral.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(213, 497)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(99, 13)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "Aplicació enllaçada"
        Me.Label13.Visible = False
        '
        'ObrirFitxer
        '
        Me.ObrirFitxer.FileName = "OpenFileDialog1"
        Me.ObrirFitxer.Filter = "Arxius Jpeg|*.jpg|Arxius bmp |*.bmp|Arxius Gif |*.gif| Arxius ico |*.ico"
        '
        'BTGuardar
        '
        Me.BTGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTGuardar.Image = My.Resources.Resources.Diskette
        Me.BTGuardar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTGuardar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BTGuardar.Location = New System.Drawing.Point(567, 529)
        Me.BTGuardar.Name = "BTGuardar"
        Me.BTGuardar.Size = New System.Drawing.Size(88, 26)
        Me.BTGuardar.TabIndex = 53
        Me.BTGuardar.Text = "Guardar"
        Me.BTGuardar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTGuardar.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.BTdeleteInc)
        Me.TabPage5.Controls.Add(Me.btnSubstCCost)
        Me.TabPage5.Controls.Add(Me.bDeleteOperacions)
        Me.TabPage5.Controls.Add(Me.bRevisarNumMajor)
        Me.TabPage5.Controls.Add(Me.btnSubstitCompte)
        Me.TabPage5.Controls.Add(Me.BTAfefirDadesTaula)
        Me.TabPage5.Controls.Add(Me.BTEliminarDadesTaula)
        Me.TabPage5.Controls.Add(Me.btRenApunt)
        Me.TabPage5.Controls.Add(Me.BtRenOperacions)
        Me.TabPage5.Controls.Add(Me.BTVerificarMajor)
        Me.TabPage5.Controls.Add(Me.BTVerificarBD)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(636, 469)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Utilitats"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'BTdeleteInc
        '
        Me.BTdeleteInc.Location = New System.Drawing.Point(415, 100)
        Me.BTdeleteInc.Name = "BTdeleteInc"
        Me.BTdeleteInc.Size = New System.Drawing.Size(150, 23)
        Me.BTdeleteInc.TabIndex = 10
        Me.BTdeleteInc.Text = "Eliminar incidències"
        Me.BTdeleteInc.UseVisualStyleBackColor = True
        '
        'btnSubstCCost
        '
        Me.btnSubstCCost.Location = New System.Drawing.Point(80, 150)
        Me.btnSubstCCost.Name = "btnSubstCCost"
        Me.btnSubstCCost.Size = New System.Drawing.Size(150, 23)
        Me.btnSubstCCost.TabIndex = 9
        Me.btnSubstCCost.Text = "Substituir centre de cost"
        Me.btnSubstCCost.UseVisualStyleBackColor = True
        '
        'bDeleteOperacions
        '
        Me.bDeleteOperacions.Location = New System.Drawing.Point(80, 300)
        Me.bDeleteOperacions.Name = "bDeleteOperacions"
        Me.bDeleteOperacions.Size = New System.Drawing.Size(150, 23)
        Me.bDeleteOperacions.TabIndex = 8
        Me.bDeleteOperacions.Text = "Esborrar operacions"
        Me.bDeleteOperacions.UseVisualStyleBackColor = True
        '
        'bRevisarNumMajor
        '
        Me.bRevisarNumMajor.Location = New System.Drawing.Point(80, 350)
        Me.bRevisarNumMajor.Name = "bRevisarNumMajor"
        Me.bRevisarNumMajor.Size = New System.Drawing.Size(150, 23)
        Me.bRevisarNumMajor.TabIndex = 7
        Me.bRevisarNumMajor.Text = "Números lliures Major"
        Me.bRevisarNumMajor.UseVisualStyleBackColor = True
        '
        'btnSubstitCompte
        '
        Me.btnSubstitCompte.Location = New System.Drawing.Point(80, 100)
        Me.btnSubstitCompte.Name = "btnSubstitCompte"
        Me.btnSubstitCompte.Size = New System.Drawing.Size(150, 23)
        Me.btnSubstitCompte.TabIndex = 6
        Me.btnSubstitCompte.Text = "Substituir compte"
        Me.btnSubstitCompte.UseVisualStyleBackColor = True
        '
        'BTAfefirDadesTaula
        '
        Me.BTAfefirDadesTaula.Location = New System.Drawing.Point(415, 150)
        Me.BTAfefirDadesTaula.Name = "BTAfefirDadesTaula"
        Me.BTAfefirDadesTaula.Size = New System.Drawing.Size(150, 23)
        Me.BTAfefirDadesTaula.TabIndex = 5
        Me.BTAfefirDadesTaula.Text = "Carregar dades a una taula"
        Me.BTAfefirDadesTaula.UseVisualStyleBackColor = True
        Me.BTAfefirDadesTaula.Visible = False
        '
        'BTEliminarDadesTaula
        '
        Me.BTEliminarDadesTaula.Location = New System.Drawing.Point(415, 200)
        Me.BTEliminarDadesTaula.Name = "BTEliminarDadesTaula"
        Me.BTEliminarDadesTaula.Size = New System.Drawing.Size(150, 23)
        Me.BTEliminarDadesTaula.TabIndex = 4
        Me.BTEliminarDadesTaula.Text = "Eliminar dades d'una taula"
        Me.BTEliminarDadesTaula.UseVisualStyleBackColor = True
        Me.BTEliminarDadesTaula.Visible = False
        '
        'btRenApunt
        '
        Me.btRenApunt.Location = New System.Drawing.Point(80, 250)
        Me.btRenApunt.Name = "btRenApunt"
        Me.btRenApunt.Size = New System.Drawing.Size(150, 23)
        Me.btRenApunt.TabIndex = 3
        Me.btRenApunt.Text = "Renumerar apunts"
        Me.btRenApunt.UseVisualStyleBackColor = True
        '
        'BtRenOperacions
        '
        Me.BtRenOperacions.Location = New System.Drawing.Point(80, 200)
        Me.BtRenOperacions.Name = "BtRenOperacions"
        Me.BtRenOperacions.Size = New System.Drawing.Size(150, 23)
        Me.BtRenOperacions.TabIndex = 2
        Me.BtRenOperacions.Text = "Renumerar operacions"
        Me.BtRenOperacions.UseVisualStyleBackColor = True
        '
        'BTVerificarMajor
        '
        Me.BTVerificarMajor.Location = New System.Drawing.Point(80, 50)
        Me.BTVerificarMajor.Name = "BTVerificarMajor"
        Me.BTVerificarMajor.Size = New System.Drawing.Size(150, 23)
        Me.BTVerificarMajor.TabIndex = 1
        Me.BTVerificarMajor.Text = "Verficar taula major"
        Me.BTVerificarMajor.UseVisualStyleBackColor = True
        '
        'BTVerificarBD
        '
        Me.BTVerificarBD.Location = New System.Drawing.Point(415, 50)
        Me.BTVerificarBD.Name = "BTVerificarBD"
        Me.BTVerificarBD.Size = New System.Drawing.Size(150, 23)
        Me.BTVerificarBD.TabIndex = 0
        Me.BTVerificarBD.Text = "Verficar base de dades"
        Me.BTVerificarBD.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.cbDesglosOberturaCC)
        Me.TabPage4.Controls.Add(Me.BTAjudaCompte)
        Me.TabPage4.Controls.Add(Me.TxtDescCompteResultat)
        Me.TabPage4.Controls.Add(Me.Label15)
        Me.TabPage4.Controls.Add(Me.TXTGrupComptes)
        Me.TabPage4.Controls.Add(Me.CBConApuExerSeg)
        Me.TabPage4.Controls.Add(Me.Label9)
        Me.TabPage4.Controls.Add(Me.TXTCompteResultat)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(636, 469)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Exercicis"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'cbDesglosOberturaCC
        '
        Me.cbDesglosOberturaCC.AutoSize = True
        Me.cbDesglosOberturaCC.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbDesglosOberturaCC.Location = New System.Drawing.Point(18, 142)
        Me.cbDesglosOberturaCC.Name = "cbDesglosOberturaCC"
        Me.cbDesglosOberturaCC.Size = New System.Drawing.Size(155, 17)
        Me.cbDesglosOberturaCC.TabIndex = 10
        Me.cbDesglosOberturaCC.Text = "Desglossar obertura per CC"
        Me.cbDesglosOberturaCC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbDesglosOberturaCC.UseVisualStyleBackColor = True
        '
        'BTAjudaCompte
        '
        Me.BTAjudaCompte.Image = My.Resources.Resources.Interrogant_NET_2
        Me.BTAjudaCompte.Location = New System.Drawing.Point(429, 100)
        Me.BTAjudaCompte.Name = "BTAjudaCompte"
        Me.BTAjudaCompte.Size = New System.Drawing.Size(20, 20)
        Me.BTAjudaCompte.TabIndex = 4
        Me.BTAjudaCompte.UseVisualStyleBackColor = True
        '
        'TxtDescCompteResultat
        '
        Me.TxtDescCompteResultat.ColorFocus = System.Drawing.Color.Empty
        Me.TxtDescCompteResultat.Location = New System.Drawing.Point(178, 100)
        Me.TxtDescCompteResultat.MaxiLength = 50
        Me.TxtDescCompteResultat.Name = "TxtDescCompteResultat"
        Me.TxtDescCompteResultat.setNumericDecimal = False
        Me.TxtDescCompteResultat.setSenseSimbols = False
        Me.TxtDescCompteResultat.Size = New System.Drawing.Size(245, 20)
        Me.TxtDescCompteResultat.TabIndex = 3
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(15, 50)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(201, 50)
        Me.Label15.TabIndex = 9
        Me.Label15.Text = "Grup de comptes  que volem conservar els apunts no marcats en el tancament separa" & _
    "ts per coma"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXTGrupComptes
        '
        Me.TXTGrupComptes.ColorFocus = System.Drawing.Color.Empty
        Me.TXTGrupComptes.Location = New System.Drawing.Point(222, 59)
        Me.TXTGrupComptes.MaxiLength = 255
        Me.TXTGrupComptes.Name = "TXTGrupComptes"
        Me.TXTGrupComptes.setNumericDecimal = True
        Me.TXTGrupComptes.setSenseSimbols = True
        Me.TXTGrupComptes.Size = New System.Drawing.Size(201, 20)
        Me.TXTGrupComptes.TabIndex = 1
        '
        'CBConApuExerSeg
        '
        Me.CBConApuExerSeg.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CBConApuExerSeg.Location = New System.Drawing.Point(3, 8)
        Me.CBConApuExerSeg.Name = "CBConApuExerSeg"
        Me.CBConApuExerSeg.Size = New System.Drawing.Size(230, 39)
        Me.CBConApuExerSeg.TabIndex = 0
        Me.CBConApuExerSeg.Text = "Conservació dels apunts no marcats en l'exercici següent:"
        Me.CBConApuExerSeg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CBConApuExerSeg.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(15, 100)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 13)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Compte resultat"
        '
        'TXTCompteResultat
        '
        Me.TXTCompteResultat.ColorFocus = System.Drawing.Color.LightGoldenrodYellow
        Me.TXTCompteResultat.Location = New System.Drawing.Point(101, 100)
        Me.TXTCompteResultat.MaxiLength = 8
        Me.TXTCompteResultat.Name = "TXTCompteResultat"
        Me.TXTCompteResultat.setNumericDecimal = True
        Me.TXTCompteResultat.setSenseSimbols = False
        Me.TXTCompteResultat.Size = New System.Drawing.Size(64, 20)
        Me.TXTCompteResultat.TabIndex = 2
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label35)
        Me.TabPage3.Controls.Add(Me.Label34)
        Me.TabPage3.Controls.Add(Me.Label33)
        Me.TabPage3.Controls.Add(Me.txtRutaBal)
        Me.TabPage3.Controls.Add(Me.BTexamina2)
        Me.TabPage3.Controls.Add(Me.BTEliminarImatge)
        Me.TabPage3.Controls.Add(Me.Button1)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.BTColor)
        Me.TabPage3.Controls.Add(Me.lcolor)
        Me.TabPage3.Controls.Add(Me.BuscarImatge)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Controls.Add(Me.PrevImatge)
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.TxtRuta)
        Me.TabPage3.Controls.Add(Me.TxtPeu)
        Me.TabPage3.Controls.Add(Me.BTExaminar)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(636, 469)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Impressions personalitzades"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(62, 22)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(56, 16)
        Me.Label35.TabIndex = 44
        Me.Label35.Text = "Balanç"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(62, 106)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(92, 16)
        Me.Label34.TabIndex = 43
        Me.Label34.Text = "Impressions"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(94, 52)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(162, 13)
        Me.Label33.TabIndex = 42
        Me.Label33.Text = "Ruta fitxers Impostos de Societat"
        '
        'txtRutaBal
        '
        Me.txtRutaBal.BackColor = System.Drawing.Color.White
        Me.txtRutaBal.Location = New System.Drawing.Point(98, 68)
        Me.txtRutaBal.MaxLength = 200
        Me.txtRutaBal.Name = "txtRutaBal"
        Me.txtRutaBal.ReadOnly = True
        Me.txtRutaBal.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRutaBal.Size = New System.Drawing.Size(352, 20)
        Me.txtRutaBal.TabIndex = 40
        '
        'BTexamina2
        '
        Me.BTexamina2.Location = New System.Drawing.Point(456, 65)
        Me.BTexamina2.Name = "BTexamina2"
        Me.BTexamina2.Size = New System.Drawing.Size(75, 23)
        Me.BTexamina2.TabIndex = 41
        Me.BTexamina2.Text = "Examinar"
        Me.BTexamina2.UseVisualStyleBackColor = True
        '
        'BTEliminarImatge
        '
        Me.BTEliminarImatge.Location = New System.Drawing.Point(294, 315)
        Me.BTEliminarImatge.Name = "BTEliminarImatge"
        Me.BTEliminarImatge.Size = New System.Drawing.Size(75, 50)
        Me.BTEliminarImatge.TabIndex = 39
        Me.BTEliminarImatge.Text = "Eliminar imatge"
        Me.BTEliminarImatge.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(550, 442)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 38
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(94, 384)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(124, 13)
        Me.Label14.TabIndex = 37
        Me.Label14.Text = "Color tramejat dels llistats"
        '
        'BTColor
        '
        Me.BTColor.Location = New System.Drawing.Point(294, 379)
        Me.BTColor.Name = "BTColor"
        Me.BTColor.Size = New System.Drawing.Size(143, 23)
        Me.BTColor.TabIndex = 5
        Me.BTColor.Text = "Seleccionar color tramejat"
        Me.BTColor.UseVisualStyleBackColor = True
        '
        'lcolor
        '
        Me.lcolor.AutoSize = True
        Me.lcolor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lcolor.Location = New System.Drawing.Point(224, 384)
        Me.lcolor.Name = "lcolor"
        Me.lcolor.Size = New System.Drawing.Size(27, 15)
        Me.lcolor.TabIndex = 35
        Me.lcolor.Text = "      "
        '
        'BuscarImatge
        '
        Me.BuscarImatge.Location = New System.Drawing.Point(294, 274)
        Me.BuscarImatge.Name = "BuscarImatge"
        Me.BuscarImatge.Size = New System.Drawing.Size(75, 23)
        Me.BuscarImatge.TabIndex = 4
        Me.BuscarImatge.Text = "Imatge"
        Me.BuscarImatge.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(93, 141)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 13)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = "Peu de llistats"
        '
        'PrevImatge
        '
        Me.PrevImatge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PrevImatge.Location = New System.Drawing.Point(97, 274)
        Me.PrevImatge.Name = "PrevImatge"
        Me.PrevImatge.Size = New System.Drawing.Size(182, 91)
        Me.PrevImatge.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PrevImatge.TabIndex = 33
        Me.PrevImatge.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(93, 188)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(134, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Ruta impressions especials"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(95, 257)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(107, 13)
        Me.Label8.TabIndex = 32
        Me.Label8.Text = "Logotip pels Informes"
        '
        'TxtRuta
        '
        Me.TxtRuta.BackColor = System.Drawing.Color.White
        Me.TxtRuta.Location = New System.Drawing.Point(97, 204)
        Me.TxtRuta.MaxLength = 200
        Me.TxtRuta.Name = "TxtRuta"
        Me.TxtRuta.ReadOnly = True
        Me.TxtRuta.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtRuta.Size = New System.Drawing.Size(352, 20)
        Me.TxtRuta.TabIndex = 2
        '
        'TxtPeu
        '
        Me.TxtPeu.BackColor = System.Drawing.Color.White
        Me.TxtPeu.ColorFocus = System.Drawing.Color.Empty
        Me.TxtPeu.Location = New System.Drawing.Point(96, 157)
        Me.TxtPeu.MaxiLength = 50
        Me.TxtPeu.Name = "TxtPeu"
        Me.TxtPeu.setNumericDecimal = False
        Me.TxtPeu.setSenseSimbols = False
        Me.TxtPeu.Size = New System.Drawing.Size(352, 20)
        Me.TxtPeu.TabIndex = 1
        '
        'BTExaminar
        '
        Me.BTExaminar.Location = New System.Drawing.Point(455, 202)
        Me.BTExaminar.Name = "BTExaminar"
        Me.BTExaminar.Size = New System.Drawing.Size(75, 23)
        Me.BTExaminar.TabIndex = 3
        Me.BTExaminar.Text = "Examinar"
        Me.BTExaminar.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.cbDigCC)
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Controls.Add(Me.Label31)
        Me.TabPage2.Controls.Add(Me.Label30)
        Me.TabPage2.Controls.Add(Me.Label29)
        Me.TabPage2.Controls.Add(Me.Label28)
        Me.TabPage2.Controls.Add(Me.Label27)
        Me.TabPage2.Controls.Add(Me.Label26)
        Me.TabPage2.Controls.Add(Me.BTCompteICompres2)
        Me.TabPage2.Controls.Add(Me.pInfo2)
        Me.TabPage2.Controls.Add(Me.cbRecuperarVenciments)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.cbRecuperarCCG2)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.TXTPercentComptesIVendes3)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.TXTPercentComptesIVendes2)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.TXTPercentComptesIVendes)
        Me.TabPage2.Controls.Add(Me.BTCompteIVendes3)
        Me.TabPage2.Controls.Add(Me.TXTDescCompteIVendes3)
        Me.TabPage2.Controls.Add(Me.TXTComptesIVendes3)
        Me.TabPage2.Controls.Add(Me.BTCompteIGIDespesesBanc)
        Me.TabPage2.Controls.Add(Me.TXTDescCompteIGIDespesesBanc)
        Me.TabPage2.Controls.Add(Me.TXTCompteIGIDespesesBanc)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.TxtPercentCompteICompres3)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.TxtPercentCompteICompres2)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.TxtPercentCompteICompres)
        Me.TabPage2.Controls.Add(Me.BTCompteDespesesBanc)
        Me.TabPage2.Controls.Add(Me.TXTDescCompteDespesesBanc)
        Me.TabPage2.Controls.Add(Me.TxtCompteDespesesBanc)
        Me.TabPage2.Controls.Add(Me.TXTDescCompteICompres2)
        Me.TabPage2.Controls.Add(Me.TxtCompteICompres2)
        Me.TabPage2.Controls.Add(Me.BTCompteIVendes)
        Me.TabPage2.Controls.Add(Me.TXTDescCompteIVendes)
        Me.TabPage2.Controls.Add(Me.BTCompteICompres)
        Me.TabPage2.Controls.Add(Me.TXTDescCompteICompres)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.TxtCompteICompres)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.TXTRutaAPLExt)
        Me.TabPage2.Controls.Add(Me.BTExaminarAPLExt)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.TXTComptesIVendes)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(636, 469)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Aplicacions exteriors"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'cbDigCC
        '
        Me.cbDigCC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDigCC.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbDigCC.FormattingEnabled = True
        Me.cbDigCC.Items.AddRange(New Object() {"1", "2"})
        Me.cbDigCC.Location = New System.Drawing.Point(250, 52)
        Me.cbDigCC.Name = "cbDigCC"
        Me.cbDigCC.Size = New System.Drawing.Size(32, 21)
        Me.cbDigCC.TabIndex = 60
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(198, 55)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(54, 13)
        Me.Label32.TabIndex = 59
        Me.Label32.Text = "Agafar els"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(288, 55)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(217, 13)
        Me.Label31.TabIndex = 58
        Me.Label31.Text = "dígits a partir de la dreta dels comptes '6' i '7'"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(137, 301)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(91, 13)
        Me.Label30.TabIndex = 57
        Me.Label30.Text = "Altres Comptes"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(137, 129)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(92, 13)
        Me.Label29.TabIndex = 56
        Me.Label29.Text = "Comptes I.G.I. "
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(82, 245)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(147, 13)
        Me.Label28.TabIndex = 55
        Me.Label28.Text = "Compte I.G.I. Despeses Banc"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(109, 331)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(121, 13)
        Me.Label27.TabIndex = 54
        Me.Label27.Text = "Compte Despeses Banc"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(27, 189)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(202, 13)
        Me.Label26.TabIndex = 53
        Me.Label26.Text = "Compte I.G.I. suportat factures importació"
        '
        'BTCompteICompres2
        '
        Me.BTCompteICompres2.Image = My.Resources.Resources.Interrogant_NET_2
        Me.BTCompteICompres2.Location = New System.Drawing.Point(554, 189)
        Me.BTCompteICompres2.Name = "BTCompteICompres2"
        Me.BTCompteICompres2.Size = New System.Drawing.Size(20, 20)
        Me.BTCompteICompres2.TabIndex = 9
        Me.BTCompteICompres2.UseVisualStyleBackColor = True
        '
        'pInfo2
        '
        Me.pInfo2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pInfo2.Image = CType(resources.GetObject("pInfo2.Image"), System.Drawing.Image)
        Me.pInfo2.Location = New System.Drawing.Point(169, 52)
        Me.pInfo2.Name = "pInfo2"
        Me.pInfo2.Size = New System.Drawing.Size(16, 19)
        Me.pInfo2.TabIndex = 51
        Me.pInfo2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pInfo2, "S'assignen els centres de cost provinents de G2 només als apunts amb comptes '6' " & _
        "o '7'  de cada operació.")
        '
        'cbRecuperarVenciments
        '
        Me.cbRecuperarVenciments.AutoSize = True
        Me.cbRecuperarVenciments.Location = New System.Drawing.Point(148, 86)
        Me.cbRecuperarVenciments.Name = "cbRecuperarVenciments"
        Me.cbRecuperarVenciments.Size = New System.Drawing.Size(15, 14)
        Me.cbRecuperarVenciments.TabIndex = 3
        Me.cbRecuperarVenciments.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(7, 87)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(115, 13)
        Me.Label25.TabIndex = 49
        Me.Label25.Text = "Recuperar Venciments"
        '
        'cbRecuperarCCG2
        '
        Me.cbRecuperarCCG2.AutoSize = True
        Me.cbRecuperarCCG2.Location = New System.Drawing.Point(148, 55)
        Me.cbRecuperarCCG2.Name = "cbRecuperarCCG2"
        Me.cbRecuperarCCG2.Size = New System.Drawing.Size(15, 14)
        Me.cbRecuperarCCG2.TabIndex = 2
        Me.cbRecuperarCCG2.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(6, 56)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(91, 13)
        Me.Label24.TabIndex = 47
        Me.Label24.Text = "Recuperar CC G2"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(524, 417)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(15, 13)
        Me.Label22.TabIndex = 37
        Me.Label22.Text = "%"
        Me.Label22.Visible = False
        '
        'TXTPercentComptesIVendes3
        '
        Me.TXTPercentComptesIVendes3.ColorFocus = System.Drawing.Color.LightGoldenrodYellow
        Me.TXTPercentComptesIVendes3.Location = New System.Drawing.Point(477, 417)
        Me.TXTPercentComptesIVendes3.MaxiLength = 8
        Me.TXTPercentComptesIVendes3.Name = "TXTPercentComptesIVendes3"
        Me.TXTPercentComptesIVendes3.setNumericDecimal = True
        Me.TXTPercentComptesIVendes3.setSenseSimbols = False
        Me.TXTPercentComptesIVendes3.Size = New System.Drawing.Size(41, 20)
        Me.TXTPercentComptesIVendes3.TabIndex = 25
        Me.TXTPercentComptesIVendes3.TabStop = False
        Me.TXTPercentComptesIVendes3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TXTPercentComptesIVendes3.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(611, 241)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(15, 13)
        Me.Label21.TabIndex = 35
        Me.Label21.Text = "%"
        Me.Label21.Visible = False
        '
        'TXTPercentComptesIVendes2
        '
        Me.TXTPercentComptesIVendes2.ColorFocus = System.Drawing.Color.LightGoldenrodYellow
        Me.TXTPercentComptesIVendes2.Location = New System.Drawing.Point(580, 241)
        Me.TXTPercentComptesIVendes2.MaxiLength = 8
        Me.TXTPercentComptesIVendes2.Name = "TXTPercentComptesIVendes2"
        Me.TXTPercentComptesIVendes2.setNumericDecimal = True
        Me.TXTPercentComptesIVendes2.setSenseSimbols = False
        Me.TXTPercentComptesIVendes2.Size = New System.Drawing.Size(26, 20)
        Me.TXTPercentComptesIVendes2.TabIndex = 18
        Me.TXTPercentComptesIVendes2.TabStop = False
        Me.TXTPercentComptesIVendes2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TXTPercentComptesIVendes2.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(612, 219)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(15, 13)
        Me.Label20.TabIndex = 33
        Me.Label20.Text = "%"
        Me.Label20.Visible = False
        '
        'TXTPercentComptesIVendes
        '
        Me.TXTPercentComptesIVendes.ColorFocus = System.Drawing.Color.LightGoldenrodYellow
        Me.TXTPercentComptesIVendes.Location = New System.Drawing.Point(579, 215)
        Me.TXTPercentComptesIVendes.MaxiLength = 8
        Me.TXTPercentComptesIVendes.Name = "TXTPercentComptesIVendes"
        Me.TXTPercentComptesIVendes.setNumericDecimal = True
        Me.TXTPercentComptesIVendes.setSenseSimbols = False
        Me.TXTPercentComptesIVendes.Size = New System.Drawing.Size(26, 20)
        Me.TXTPercentComptesIVendes.TabIndex = 14
        Me.TXTPercentComptesIVendes.TabStop = False
        Me.TXTPercentComptesIVendes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TXTPercentComptesIVendes.Visible = False
        '
        'BTCompteIVendes3
        '
        Me.BTCompteIVendes3.Location = New System.Drawing.Point(451, 417)
        Me.BTCompteIVendes3.Name = "BTCompteIVendes3"
        Me.BTCompteIVendes3.Size = New System.Drawing.Size(20, 20)
        Me.BTCompteIVendes3.TabIndex = 21
        Me.BTCompteIVendes3.UseVisualStyleBackColor = True
        Me.BTCompteIVendes3.Visible = False
        '
        'TXTDescCompteIVendes3
        '
        Me.TXTDescCompteIVendes3.ColorFocus = System.Drawing.Color.Empty
        Me.TXTDescCompteIVendes3.Location = New System.Drawing.Point(200, 417)
        Me.TXTDescCompteIVendes3.MaxiLength = 50
        Me.TXTDescCompteIVendes3.Name = "TXTDescCompteIVendes3"
        Me.TXTDescCompteIVendes3.setNumericDecimal = False
        Me.TXTDescCompteIVendes3.setSenseSimbols = False
        Me.TXTDescCompteIVendes3.Size = New System.Drawing.Size(245, 20)
        Me.TXTDescCompteIVendes3.TabIndex = 20
        Me.TXTDescCompteIVendes3.Visible = False
        '
        'TXTComptesIVendes3
        '
        Me.TXTComptesIVendes3.ColorFocus = System.Drawing.Color.LightGoldenrodYellow
        Me.TXTComptesIVendes3.Location = New System.Drawing.Point(127, 417)
        Me.TXTComptesIVendes3.MaxiLength = 8
        Me.TXTComptesIVendes3.Name = "TXTComptesIVendes3"
        Me.TXTComptesIVendes3.setNumericDecimal = True
        Me.TXTComptesIVendes3.setSenseSimbols = False
        Me.TXTComptesIVendes3.Size = New System.Drawing.Size(64, 20)
        Me.TXTComptesIVendes3.TabIndex = 19
        Me.TXTComptesIVendes3.Visible = False
        '
        'BTCompteIGIDespesesBanc
        '
        Me.BTCompteIGIDespesesBanc.Image = My.Resources.Resources.Interrogant_NET_2
        Me.BTCompteIGIDespesesBanc.Location = New System.Drawing.Point(553, 241)
        Me.BTCompteIGIDespesesBanc.Name = "BTCompteIGIDespesesBanc"
        Me.BTCompteIGIDespesesBanc.Size = New System.Drawing.Size(20, 20)
        Me.BTCompteIGIDespesesBanc.TabIndex = 15
        Me.BTCompteIGIDespesesBanc.UseVisualStyleBackColor = True
        '
        'TXTDescCompteIGIDespesesBanc
        '
        Me.TXTDescCompteIGIDespesesBanc.ColorFocus = System.Drawing.Color.Empty
        Me.TXTDescCompteIGIDespesesBanc.Location = New System.Drawing.Point(303, 241)
        Me.TXTDescCompteIGIDespesesBanc.MaxiLength = 50
        Me.TXTDescCompteIGIDespesesBanc.Name = "TXTDescCompteIGIDespesesBanc"
        Me.TXTDescCompteIGIDespesesBanc.setNumericDecimal = False
        Me.TXTDescCompteIGIDespesesBanc.setSenseSimbols = False
        Me.TXTDescCompteIGIDespesesBanc.Size = New System.Drawing.Size(245, 20)
        Me.TXTDescCompteIGIDespesesBanc.TabIndex = 14
        '
        'TXTCompteIGIDespesesBanc
        '
        Me.TXTCompteIGIDespesesBanc.ColorFocus = System.Drawing.Color.LightGoldenrodYellow
        Me.TXTCompteIGIDespesesBanc.Location = New System.Drawing.Point(229, 241)
        Me.TXTCompteIGIDespesesBanc.MaxiLength = 8
        Me.TXTCompteIGIDespesesBanc.Name = "TXTCompteIGIDespesesBanc"
        Me.TXTCompteIGIDespesesBanc.setNumericDecimal = True
        Me.TXTCompteIGIDespesesBanc.setSenseSimbols = False
        Me.TXTCompteIGIDespesesBanc.Size = New System.Drawing.Size(64, 20)
        Me.TXTCompteIGIDespesesBanc.TabIndex = 13
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(611, 331)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(15, 13)
        Me.Label19.TabIndex = 25
        Me.Label19.Text = "%"
        Me.Label19.Visible = False
        '
        'TxtPercentCompteICompres3
        '
        Me.TxtPercentCompteICompres3.ColorFocus = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtPercentCompteICompres3.Location = New System.Drawing.Point(580, 327)
        Me.TxtPercentCompteICompres3.MaxiLength = 8
        Me.TxtPercentCompteICompres3.Name = "TxtPercentCompteICompres3"
        Me.TxtPercentCompteICompres3.setNumericDecimal = True
        Me.TxtPercentCompteICompres3.setSenseSimbols = False
        Me.TxtPercentCompteICompres3.Size = New System.Drawing.Size(26, 20)
        Me.TxtPercentCompteICompres3.TabIndex = 21
        Me.TxtPercentCompteICompres3.TabStop = False
        Me.TxtPercentCompteICompres3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPercentCompteICompres3.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(611, 193)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(15, 13)
        Me.Label18.TabIndex = 23
        Me.Label18.Text = "%"
        Me.Label18.Visible = False
        '
        'TxtPercentCompteICompres2
        '
        Me.TxtPercentCompteICompres2.ColorFocus = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtPercentCompteICompres2.Location = New System.Drawing.Point(579, 189)
        Me.TxtPercentCompteICompres2.MaxiLength = 8
        Me.TxtPercentCompteICompres2.Name = "TxtPercentCompteICompres2"
        Me.TxtPercentCompteICompres2.setNumericDecimal = True
        Me.TxtPercentCompteICompres2.setSenseSimbols = False
        Me.TxtPercentCompteICompres2.Size = New System.Drawing.Size(26, 20)
        Me.TxtPercentCompteICompres2.TabIndex = 10
        Me.TxtPercentCompteICompres2.TabStop = False
        Me.TxtPercentCompteICompres2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPercentCompteICompres2.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(612, 163)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(15, 13)
        Me.Label17.TabIndex = 21
        Me.Label17.Text = "%"
        Me.Label17.Visible = False
        '
        'TxtPercentCompteICompres
        '
        Me.TxtPercentCompteICompres.ColorFocus = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtPercentCompteICompres.Location = New System.Drawing.Point(580, 159)
        Me.TxtPercentCompteICompres.MaxiLength = 8
        Me.TxtPercentCompteICompres.Name = "TxtPercentCompteICompres"
        Me.TxtPercentCompteICompres.setNumericDecimal = True
        Me.TxtPercentCompteICompres.setSenseSimbols = False
        Me.TxtPercentCompteICompres.Size = New System.Drawing.Size(26, 20)
        Me.TxtPercentCompteICompres.TabIndex = 6
        Me.TxtPercentCompteICompres.TabStop = False
        Me.TxtPercentCompteICompres.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPercentCompteICompres.Visible = False
        '
        'BTCompteDespesesBanc
        '
        Me.BTCompteDespesesBanc.Image = My.Resources.Resources.Interrogant_NET_2
        Me.BTCompteDespesesBanc.Location = New System.Drawing.Point(554, 327)
        Me.BTCompteDespesesBanc.Name = "BTCompteDespesesBanc"
        Me.BTCompteDespesesBanc.Size = New System.Drawing.Size(20, 20)
        Me.BTCompteDespesesBanc.TabIndex = 18
        Me.BTCompteDespesesBanc.UseVisualStyleBackColor = True
        '
        'TXTDescCompteDespesesBanc
        '
        Me.TXTDescCompteDespesesBanc.ColorFocus = System.Drawing.Color.Empty
        Me.TXTDescCompteDespesesBanc.Location = New System.Drawing.Point(303, 327)
        Me.TXTDescCompteDespesesBanc.MaxiLength = 50
        Me.TXTDescCompteDespesesBanc.Name = "TXTDescCompteDespesesBanc"
        Me.TXTDescCompteDespesesBanc.setNumericDecimal = False
        Me.TXTDescCompteDespesesBanc.setSenseSimbols = False
        Me.TXTDescCompteDespesesBanc.Size = New System.Drawing.Size(245, 20)
        Me.TXTDescCompteDespesesBanc.TabIndex = 17
        '
        'TxtCompteDespesesBanc
        '
        Me.TxtCompteDespesesBanc.ColorFocus = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtCompteDespesesBanc.Location = New System.Drawing.Point(230, 327)
        Me.TxtCompteDespesesBanc.MaxiLength = 8
        Me.TxtCompteDespesesBanc.Name = "TxtCompteDespesesBanc"
        Me.TxtCompteDespesesBanc.setNumericDecimal = True
        Me.TxtCompteDespesesBanc.setSenseSimbols = False
        Me.TxtCompteDespesesBanc.Size = New System.Drawing.Size(64, 20)
        Me.TxtCompteDespesesBanc.TabIndex = 16
        '
        'TXTDescCompteICompres2
        '
        Me.TXTDescCompteICompres2.ColorFocus = System.Drawing.Color.Empty
        Me.TXTDescCompteICompres2.Location = New System.Drawing.Point(302, 189)
        Me.TXTDescCompteICompres2.MaxiLength = 50
        Me.TXTDescCompteICompres2.Name = "TXTDescCompteICompres2"
        Me.TXTDescCompteICompres2.setNumericDecimal = False
        Me.TXTDescCompteICompres2.setSenseSimbols = False
        Me.TXTDescCompteICompres2.Size = New System.Drawing.Size(245, 20)
        Me.TXTDescCompteICompres2.TabIndex = 8
        '
        'TxtCompteICompres2
        '
        Me.TxtCompteICompres2.ColorFocus = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtCompteICompres2.Location = New System.Drawing.Point(229, 189)
        Me.TxtCompteICompres2.MaxiLength = 8
        Me.TxtCompteICompres2.Name = "TxtCompteICompres2"
        Me.TxtCompteICompres2.setNumericDecimal = True
        Me.TxtCompteICompres2.setSenseSimbols = False
        Me.TxtCompteICompres2.Size = New System.Drawing.Size(64, 20)
        Me.TxtCompteICompres2.TabIndex = 7
        '
        'BTCompteIVendes
        '
        Me.BTCompteIVendes.Image = My.Resources.Resources.Interrogant_NET_2
        Me.BTCompteIVendes.Location = New System.Drawing.Point(553, 215)
        Me.BTCompteIVendes.Name = "BTCompteIVendes"
        Me.BTCompteIVendes.Size = New System.Drawing.Size(20, 20)
        Me.BTCompteIVendes.TabIndex = 12
        Me.BTCompteIVendes.UseVisualStyleBackColor = True
        '
        'TXTDescCompteIVendes
        '
        Me.TXTDescCompteIVendes.ColorFocus = System.Drawing.Color.Empty
        Me.TXTDescCompteIVendes.Location = New System.Drawing.Point(302, 215)
        Me.TXTDescCompteIVendes.MaxiLength = 50
        Me.TXTDescCompteIVendes.Name = "TXTDescCompteIVendes"
        Me.TXTDescCompteIVendes.setNumericDecimal = False
        Me.TXTDescCompteIVendes.setSenseSimbols = False
        Me.TXTDescCompteIVendes.Size = New System.Drawing.Size(245, 20)
        Me.TXTDescCompteIVendes.TabIndex = 11
        '
        'BTCompteICompres
        '
        Me.BTCompteICompres.Image = My.Resources.Resources.Interrogant_NET_2
        Me.BTCompteICompres.Location = New System.Drawing.Point(554, 159)
        Me.BTCompteICompres.Name = "BTCompteICompres"
        Me.BTCompteICompres.Size = New System.Drawing.Size(20, 20)
        Me.BTCompteICompres.TabIndex = 6
        Me.BTCompteICompres.UseVisualStyleBackColor = True
        '
        'TXTDescCompteICompres
        '
        Me.TXTDescCompteICompres.ColorFocus = System.Drawing.Color.Empty
        Me.TXTDescCompteICompres.Location = New System.Drawing.Point(303, 159)
        Me.TXTDescCompteICompres.MaxiLength = 50
        Me.TXTDescCompteICompres.Name = "TXTDescCompteICompres"
        Me.TXTDescCompteICompres.setNumericDecimal = False
        Me.TXTDescCompteICompres.setSenseSimbols = False
        Me.TXTDescCompteICompres.Size = New System.Drawing.Size(245, 20)
        Me.TXTDescCompteICompres.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(132, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Ruta aplicacions de gestió"
        '
        'TxtCompteICompres
        '
        Me.TxtCompteICompres.ColorFocus = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtCompteICompres.Location = New System.Drawing.Point(230, 159)
        Me.TxtCompteICompres.MaxiLength = 8
        Me.TxtCompteICompres.Name = "TxtCompteICompres"
        Me.TxtCompteICompres.setNumericDecimal = True
        Me.TxtCompteICompres.setSenseSimbols = False
        Me.TxtCompteICompres.Size = New System.Drawing.Size(64, 20)
        Me.TxtCompteICompres.TabIndex = 4
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(113, 218)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(116, 13)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "Compte I.G.I. repercutit"
        '
        'TXTRutaAPLExt
        '
        Me.TXTRutaAPLExt.BackColor = System.Drawing.SystemColors.Window
        Me.TXTRutaAPLExt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXTRutaAPLExt.G2FiltraTecla = False
        Me.TXTRutaAPLExt.G2Numeric = False
        Me.TXTRutaAPLExt.G2NumeroDecimals = -1
        Me.TXTRutaAPLExt.Location = New System.Drawing.Point(149, 19)
        Me.TXTRutaAPLExt.MaxLength = 200
        Me.TXTRutaAPLExt.Name = "TXTRutaAPLExt"
        Me.TXTRutaAPLExt.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TXTRutaAPLExt.Size = New System.Drawing.Size(352, 20)
        Me.TXTRutaAPLExt.TabIndex = 0
        '
        'BTExaminarAPLExt
        '
        Me.BTExaminarAPLExt.Location = New System.Drawing.Point(507, 17)
        Me.BTExaminarAPLExt.Name = "BTExaminarAPLExt"
        Me.BTExaminarAPLExt.Size = New System.Drawing.Size(75, 23)
        Me.BTExaminarAPLExt.TabIndex = 1
        Me.BTExaminarAPLExt.Text = "Examinar"
        Me.BTExaminarAPLExt.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(38, 162)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(191, 13)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "Compte I.G.I. suportat factures internes"
        '
        'TXTComptesIVendes
        '
        Me.TXTComptesIVendes.ColorFocus = System.Drawing.Color.LightGoldenrodYellow
        Me.TXTComptesIVendes.Location = New System.Drawing.Point(229, 215)
        Me.TXTComptesIVendes.MaxiLength = 8
        Me.TXTComptesIVendes.Name = "TXTComptesIVendes"
        Me.TXTComptesIVendes.setNumericDecimal = True
        Me.TXTComptesIVendes.setSenseSimbols = False
        Me.TXTComptesIVendes.Size = New System.Drawing.Size(64, 20)
        Me.TXTComptesIVendes.TabIndex = 10
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.pInfo)
        Me.TabPage1.Controls.Add(Me.btnGifEsperaElimina)
        Me.TabPage1.Controls.Add(Me.btnGifEsperaCarrega)
        Me.TabPage1.Controls.Add(Me.pbGifEspera)
        Me.TabPage1.Controls.Add(Me.lblGifEspera)
        Me.TabPage1.Controls.Add(Me.CBProposarCCAnterior)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.CBBloquejarApunts0)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.TXTRutaImpExp)
        Me.TabPage1.Controls.Add(Me.BTRutaImpExp)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.txtCompteGuany)
        Me.TabPage1.Controls.Add(Me.CBConfigTELDAREN)
        Me.TabPage1.Controls.Add(Me.BTConfigTELDAREN)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.TXTMarcaConcil)
        Me.TabPage1.Controls.Add(Me.CBCentreCost)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.CBDivisa)
        Me.TabPage1.Controls.Add(Me.TxtCCostCodi)
        Me.TabPage1.Controls.Add(Me.TXTClauFree)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(636, 469)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Configuració general"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'pInfo
        '
        Me.pInfo.Image = CType(resources.GetObject("pInfo.Image"), System.Drawing.Image)
        Me.pInfo.Location = New System.Drawing.Point(435, 115)
        Me.pInfo.Name = "pInfo"
        Me.pInfo.Size = New System.Drawing.Size(16, 19)
        Me.pInfo.TabIndex = 43
        Me.pInfo.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pInfo, resources.GetString("pInfo.ToolTip"))
        '
        'btnGifEsperaElimina
        '
        Me.btnGifEsperaElimina.Location = New System.Drawing.Point(376, 390)
        Me.btnGifEsperaElimina.Name = "btnGifEsperaElimina"
        Me.btnGifEsperaElimina.Size = New System.Drawing.Size(75, 47)
        Me.btnGifEsperaElimina.TabIndex = 42
        Me.btnGifEsperaElimina.Text = "Eliminar imatge"
        Me.btnGifEsperaElimina.UseVisualStyleBackColor = True
        '
        'btnGifEsperaCarrega
        '
        Me.btnGifEsperaCarrega.Location = New System.Drawing.Point(376, 319)
        Me.btnGifEsperaCarrega.Name = "btnGifEsperaCarrega"
        Me.btnGifEsperaCarrega.Size = New System.Drawing.Size(75, 47)
        Me.btnGifEsperaCarrega.TabIndex = 40
        Me.btnGifEsperaCarrega.Text = "Canviar imatge"
        Me.btnGifEsperaCarrega.UseVisualStyleBackColor = True
        '
        'pbGifEspera
        '
        Me.pbGifEspera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbGifEspera.Location = New System.Drawing.Point(121, 293)
        Me.pbGifEspera.Name = "pbGifEspera"
        Me.pbGifEspera.Size = New System.Drawing.Size(238, 167)
        Me.pbGifEspera.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbGifEspera.TabIndex = 41
        Me.pbGifEspera.TabStop = False
        '
        'lblGifEspera
        '
        Me.lblGifEspera.AutoSize = True
        Me.lblGifEspera.Location = New System.Drawing.Point(52, 293)
        Me.lblGifEspera.Name = "lblGifEspera"
        Me.lblGifEspera.Size = New System.Drawing.Size(63, 13)
        Me.lblGifEspera.TabIndex = 21
        Me.lblGifEspera.Text = "Gif d'espera"
        '
        'CBProposarCCAnterior
        '
        Me.CBProposarCCAnterior.AutoSize = True
        Me.CBProposarCCAnterior.Location = New System.Drawing.Point(414, 117)
        Me.CBProposarCCAnterior.Name = "CBProposarCCAnterior"
        Me.CBProposarCCAnterior.Size = New System.Drawing.Size(15, 14)
        Me.CBProposarCCAnterior.TabIndex = 20
        Me.CBProposarCCAnterior.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(304, 117)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(104, 13)
        Me.Label23.TabIndex = 19
        Me.Label23.Text = "Proposar CC anterior"
        '
        'CBBloquejarApunts0
        '
        Me.CBBloquejarApunts0.AutoSize = True
        Me.CBBloquejarApunts0.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CBBloquejarApunts0.Location = New System.Drawing.Point(18, 252)
        Me.CBBloquejarApunts0.Name = "CBBloquejarApunts0"
        Me.CBBloquejarApunts0.Size = New System.Drawing.Size(168, 17)
        Me.CBBloquejarApunts0.TabIndex = 18
        Me.CBBloquejarApunts0.Text = "Bloquejar apunts amb import 0"
        Me.CBBloquejarApunts0.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(15, 192)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(181, 13)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "Ruta predefinida còpies de seguretat"
        '
        'TXTRutaImpExp
        '
        Me.TXTRutaImpExp.BackColor = System.Drawing.SystemColors.Control
        Me.TXTRutaImpExp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXTRutaImpExp.G2FiltraTecla = False
        Me.TXTRutaImpExp.G2Numeric = False
        Me.TXTRutaImpExp.G2NumeroDecimals = -1
        Me.TXTRutaImpExp.Location = New System.Drawing.Point(18, 215)
        Me.TXTRutaImpExp.MaxLength = 200
        Me.TXTRutaImpExp.Name = "TXTRutaImpExp"
        Me.TXTRutaImpExp.ReadOnly = True
        Me.TXTRutaImpExp.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TXTRutaImpExp.Size = New System.Drawing.Size(352, 20)
        Me.TXTRutaImpExp.TabIndex = 15
        '
        'BTRutaImpExp
        '
        Me.BTRutaImpExp.Location = New System.Drawing.Point(376, 213)
        Me.BTRutaImpExp.Name = "BTRutaImpExp"
        Me.BTRutaImpExp.Size = New System.Drawing.Size(75, 23)
        Me.BTRutaImpExp.TabIndex = 17
        Me.BTRutaImpExp.Text = "Examinar"
        Me.BTRutaImpExp.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(158, 158)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(201, 34)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "Compte de guanys i pèrdues de canvi moneda"
        '
        'txtCompteGuany
        '
        Me.txtCompteGuany.ColorFocus = System.Drawing.Color.LightGoldenrodYellow
        Me.txtCompteGuany.Location = New System.Drawing.Point(365, 156)
        Me.txtCompteGuany.MaxiLength = 6
        Me.txtCompteGuany.Name = "txtCompteGuany"
        Me.txtCompteGuany.ReadOnly = True
        Me.txtCompteGuany.setNumericDecimal = True
        Me.txtCompteGuany.setSenseSimbols = False
        Me.txtCompteGuany.Size = New System.Drawing.Size(64, 20)
        Me.txtCompteGuany.TabIndex = 6
        '
        'CBConfigTELDAREN
        '
        Me.CBConfigTELDAREN.AutoSize = True
        Me.CBConfigTELDAREN.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CBConfigTELDAREN.Image = My.Resources.Resources.logo_corporatiu
        Me.CBConfigTELDAREN.Location = New System.Drawing.Point(536, 46)
        Me.CBConfigTELDAREN.Name = "CBConfigTELDAREN"
        Me.CBConfigTELDAREN.Size = New System.Drawing.Size(69, 54)
        Me.CBConfigTELDAREN.TabIndex = 8
        Me.CBConfigTELDAREN.UseVisualStyleBackColor = True
        Me.CBConfigTELDAREN.Visible = False
        '
        'BTConfigTELDAREN
        '
        Me.BTConfigTELDAREN.AutoSize = True
        Me.BTConfigTELDAREN.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTConfigTELDAREN.Location = New System.Drawing.Point(536, 12)
        Me.BTConfigTELDAREN.Name = "BTConfigTELDAREN"
        Me.BTConfigTELDAREN.Size = New System.Drawing.Size(86, 28)
        Me.BTConfigTELDAREN.TabIndex = 7
        Me.BTConfigTELDAREN.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTConfigTELDAREN.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BTConfigTELDAREN.UseVisualStyleBackColor = True
        Me.BTConfigTELDAREN.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(25, 76)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Marca conciliació"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Clau concepte lliure"
        '
        'TXTMarcaConcil
        '
        Me.TXTMarcaConcil.ColorFocus = System.Drawing.Color.LightGoldenrodYellow
        Me.TXTMarcaConcil.Location = New System.Drawing.Point(121, 73)
        Me.TXTMarcaConcil.MaxiLength = 1
        Me.TXTMarcaConcil.Name = "TXTMarcaConcil"
        Me.TXTMarcaConcil.setNumericDecimal = False
        Me.TXTMarcaConcil.setSenseSimbols = True
        Me.TXTMarcaConcil.Size = New System.Drawing.Size(28, 20)
        Me.TXTMarcaConcil.TabIndex = 2
        '
        'CBCentreCost
        '
        Me.CBCentreCost.AutoSize = True
        Me.CBCentreCost.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CBCentreCost.Location = New System.Drawing.Point(40, 116)
        Me.CBCentreCost.Name = "CBCentreCost"
        Me.CBCentreCost.Size = New System.Drawing.Size(95, 17)
        Me.CBCentreCost.TabIndex = 3
        Me.CBCentreCost.Text = "Centre de cost"
        Me.CBCentreCost.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(158, 117)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Codi per defecte"
        '
        'CBDivisa
        '
        Me.CBDivisa.AutoSize = True
        Me.CBDivisa.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CBDivisa.Location = New System.Drawing.Point(49, 158)
        Me.CBDivisa.Name = "CBDivisa"
        Me.CBDivisa.Size = New System.Drawing.Size(86, 17)
        Me.CBDivisa.TabIndex = 5
        Me.CBDivisa.Text = "Multimoneda"
        Me.CBDivisa.UseVisualStyleBackColor = True
        '
        'TxtCCostCodi
        '
        Me.TxtCCostCodi.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCCostCodi.ColorFocus = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtCCostCodi.Location = New System.Drawing.Point(249, 114)
        Me.TxtCCostCodi.MaxiLength = 3
        Me.TxtCCostCodi.Name = "TxtCCostCodi"
        Me.TxtCCostCodi.ReadOnly = True
        Me.TxtCCostCodi.setNumericDecimal = True
        Me.TxtCCostCodi.setSenseSimbols = True
        Me.TxtCCostCodi.Size = New System.Drawing.Size(28, 20)
        Me.TxtCCostCodi.TabIndex = 4
        '
        'TXTClauFree
        '
        Me.TXTClauFree.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXTClauFree.Location = New System.Drawing.Point(121, 33)
        Me.TXTClauFree.MaxLength = 3
        Me.TXTClauFree.Name = "TXTClauFree"
        Me.TXTClauFree.Size = New System.Drawing.Size(28, 20)
        Me.TXTClauFree.TabIndex = 1
        Me.TXTClauFree.Text = "V"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(12, 28)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(644, 495)
        Me.TabControl1.TabIndex = 54
        '
        'ofdGifEspera
        '
        Me.ofdGifEspera.Filter = "Arxius Gif |*.gif"
        Me.ofdGifEspera.Title = "Selecciona el gif d'espera"
        '
        'Dsgral
        '
        Me.Dsgral.DataSetName = "ConfigApp"
        Me.Dsgral.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ProgConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(667, 567)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.BTGuardar)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CBXEstatOp)
        Me.Controls.Add(Me.CBAplExt)
        Me.Controls.Add(Me.Label13)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ProgConfig"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Configuració del programa"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DatasetGral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.PrevImatge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.pInfo2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.pInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbGifEspera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        CType(Me.Dsgral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
