Partial Class ConciliacioCompte
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConciliacioCompte))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.GBComptes = New System.Windows.Forms.GroupBox
        Me.BNComptes = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BSComptes = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsGeneral = New DiariMajor.DsDades
        Me.BindingNavigatorCountItem1 = New System.Windows.Forms.ToolStripLabel
        Me.BindingNavigatorMoveFirstItem1 = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMovePreviousItem1 = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorPositionItem1 = New System.Windows.Forms.ToolStripTextBox
        Me.BindingNavigatorMoveNextItem1 = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveLastItem1 = New System.Windows.Forms.ToolStripButton
        Me.btnStopConcilJ = New System.Windows.Forms.Button
        Me.btnConcilJ = New System.Windows.Forms.Button
        Me.BTStop = New System.Windows.Forms.Button
        Me.BTCarregar = New System.Windows.Forms.Button
        Me.txtMarca = New System.Windows.Forms.TextBox
        Me.CbDivisa = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.BTAjuda2 = New System.Windows.Forms.Button
        Me.BtAjuda1 = New System.Windows.Forms.Button
        Me.TxtDescComp2 = New System.Windows.Forms.TextBox
        Me.TxtDescComp1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtCompteMax = New ControlsNetHermes.G2MaskedTextBox
        Me.TxtCompteMin = New ControlsNetHermes.G2MaskedTextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.BDNavegador = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BDSComptes = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsTaulaTemp = New DiariMajor.DsDades
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton
        Me.MarcarOKO = New System.Windows.Forms.CheckBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.TBTNou = New System.Windows.Forms.ToolStripButton
        Me.TBTCarregarDades = New System.Windows.Forms.ToolStripButton
        Me.TBTStop = New System.Windows.Forms.ToolStripButton
        Me.TBTMarcaGuarda = New System.Windows.Forms.ToolStripButton
        Me.BTRefAjuda = New System.Windows.Forms.ToolStripButton
        Me.TBTCalculadora = New System.Windows.Forms.ToolStripButton
        Me.TBTImprimirGraella = New System.Windows.Forms.ToolStripButton
        Me.RdPuntAuto = New System.Windows.Forms.RadioButton
        Me.RDPuntMan = New System.Windows.Forms.RadioButton
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BtGuardar = New System.Windows.Forms.Button
        Me.RdTreuConcilAuto = New System.Windows.Forms.RadioButton
        Me.RdTreuConcilMan = New System.Windows.Forms.RadioButton
        Me.TotalDebit = New ControlsNetHermes.G2MaskedTextBox
        Me.TotalCredit = New ControlsNetHermes.G2MaskedTextBox
        Me.BTMarcarOKO = New System.Windows.Forms.Button
        Me.txtSaldoCompte = New ControlsNetHermes.G2MaskedTextBox
        Me.LCompte = New System.Windows.Forms.Label
        Me.LDescCompte = New System.Windows.Forms.Label
        Me.CBSeleccionarTot = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TXTDiferencia = New ControlsNetHermes.G2MaskedTextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.BTMarcarOKO2 = New System.Windows.Forms.Button
        Me.BTExtractes = New System.Windows.Forms.Button
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer
        Me.DGVisor = New System.Windows.Forms.DataGridView
        Me.btnConcil2J = New System.Windows.Forms.Button
        Me.btnConcilAux = New System.Windows.Forms.Button
        Me.bInvertir = New System.Windows.Forms.Button
        Me.bCap = New System.Windows.Forms.Button
        Me.bTots = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Operacio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Apunt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DatesDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Clau = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Concepte = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Compte = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DescCompte = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Moneda = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Import = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Conciliat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Canvi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Venciment = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EstatOperacio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Usuari = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CentreCost = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContConci = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MarcarFila = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.GBComptes.SuspendLayout()
        CType(Me.BNComptes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BNComptes.SuspendLayout()
        CType(Me.BSComptes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsGeneral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.BDNavegador, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BDNavegador.SuspendLayout()
        CType(Me.BDSComptes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsTaulaTemp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStripContainer1.SuspendLayout()
        CType(Me.DGVisor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GBComptes
        '
        Me.GBComptes.Controls.Add(Me.BNComptes)
        Me.GBComptes.Controls.Add(Me.btnStopConcilJ)
        Me.GBComptes.Controls.Add(Me.btnConcilJ)
        Me.GBComptes.Controls.Add(Me.BTStop)
        Me.GBComptes.Controls.Add(Me.BTCarregar)
        Me.GBComptes.Controls.Add(Me.txtMarca)
        Me.GBComptes.Controls.Add(Me.CbDivisa)
        Me.GBComptes.Controls.Add(Me.Label3)
        Me.GBComptes.Controls.Add(Me.Label12)
        Me.GBComptes.Controls.Add(Me.BTAjuda2)
        Me.GBComptes.Controls.Add(Me.BtAjuda1)
        Me.GBComptes.Controls.Add(Me.TxtDescComp2)
        Me.GBComptes.Controls.Add(Me.TxtDescComp1)
        Me.GBComptes.Controls.Add(Me.Label2)
        Me.GBComptes.Controls.Add(Me.Label1)
        Me.GBComptes.Controls.Add(Me.TxtCompteMax)
        Me.GBComptes.Controls.Add(Me.TxtCompteMin)
        Me.GBComptes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GBComptes.Location = New System.Drawing.Point(13, 84)
        Me.GBComptes.Margin = New System.Windows.Forms.Padding(4)
        Me.GBComptes.Name = "GBComptes"
        Me.GBComptes.Padding = New System.Windows.Forms.Padding(4)
        Me.GBComptes.Size = New System.Drawing.Size(977, 83)
        Me.GBComptes.TabIndex = 2
        Me.GBComptes.TabStop = False
        '
        'BNComptes
        '
        Me.BNComptes.AddNewItem = Nothing
        Me.BNComptes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BNComptes.AutoSize = False
        Me.BNComptes.BindingSource = Me.BSComptes
        Me.BNComptes.CountItem = Me.BindingNavigatorCountItem1
        Me.BNComptes.DeleteItem = Nothing
        Me.BNComptes.Dock = System.Windows.Forms.DockStyle.None
        Me.BNComptes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem1, Me.BindingNavigatorMovePreviousItem1, Me.BindingNavigatorPositionItem1, Me.BindingNavigatorCountItem1, Me.BindingNavigatorMoveNextItem1, Me.BindingNavigatorMoveLastItem1})
        Me.BNComptes.Location = New System.Drawing.Point(615, 47)
        Me.BNComptes.MoveFirstItem = Me.BindingNavigatorMoveFirstItem1
        Me.BNComptes.MoveLastItem = Me.BindingNavigatorMoveLastItem1
        Me.BNComptes.MoveNextItem = Me.BindingNavigatorMoveNextItem1
        Me.BNComptes.MovePreviousItem = Me.BindingNavigatorMovePreviousItem1
        Me.BNComptes.Name = "BNComptes"
        Me.BNComptes.PositionItem = Me.BindingNavigatorPositionItem1
        Me.BNComptes.Size = New System.Drawing.Size(210, 25)
        Me.BNComptes.TabIndex = 39
        Me.BNComptes.Text = "BindingNavigator1"
        '
        'BSComptes
        '
        Me.BSComptes.DataMember = "ComptesConcil"
        Me.BSComptes.DataSource = Me.DsGeneral
        '
        'DsGeneral
        '
        Me.DsGeneral.DataSetName = "DsDades"
        Me.DsGeneral.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BindingNavigatorCountItem1
        '
        Me.BindingNavigatorCountItem1.Name = "BindingNavigatorCountItem1"
        Me.BindingNavigatorCountItem1.Size = New System.Drawing.Size(37, 22)
        Me.BindingNavigatorCountItem1.Text = "de {0}"
        Me.BindingNavigatorCountItem1.ToolTipText = "Número total de elementos"
        '
        'BindingNavigatorMoveFirstItem1
        '
        Me.BindingNavigatorMoveFirstItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem1.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem1.Name = "BindingNavigatorMoveFirstItem1"
        Me.BindingNavigatorMoveFirstItem1.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem1.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem1.Text = "Mover primero"
        '
        'BindingNavigatorMovePreviousItem1
        '
        Me.BindingNavigatorMovePreviousItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem1.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem1.Name = "BindingNavigatorMovePreviousItem1"
        Me.BindingNavigatorMovePreviousItem1.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem1.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem1.Text = "Mover anterior"
        '
        'BindingNavigatorPositionItem1
        '
        Me.BindingNavigatorPositionItem1.AccessibleName = "Posición"
        Me.BindingNavigatorPositionItem1.AutoSize = False
        Me.BindingNavigatorPositionItem1.Name = "BindingNavigatorPositionItem1"
        Me.BindingNavigatorPositionItem1.Size = New System.Drawing.Size(50, 21)
        Me.BindingNavigatorPositionItem1.Text = "0"
        Me.BindingNavigatorPositionItem1.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BindingNavigatorPositionItem1.ToolTipText = "Posición actual"
        '
        'BindingNavigatorMoveNextItem1
        '
        Me.BindingNavigatorMoveNextItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem1.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem1.Name = "BindingNavigatorMoveNextItem1"
        Me.BindingNavigatorMoveNextItem1.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem1.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem1.Text = "Mover siguiente"
        '
        'BindingNavigatorMoveLastItem1
        '
        Me.BindingNavigatorMoveLastItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem1.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem1.Name = "BindingNavigatorMoveLastItem1"
        Me.BindingNavigatorMoveLastItem1.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem1.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem1.Text = "Mover último"
        '
        'btnStopConcilJ
        '
        Me.btnStopConcilJ.Image = Global.DiariMajor.My.Resources.Resources.stop_16
        Me.btnStopConcilJ.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStopConcilJ.Location = New System.Drawing.Point(906, 17)
        Me.btnStopConcilJ.Name = "btnStopConcilJ"
        Me.btnStopConcilJ.Size = New System.Drawing.Size(64, 23)
        Me.btnStopConcilJ.TabIndex = 40
        Me.btnStopConcilJ.Text = "Stop"
        Me.btnStopConcilJ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnStopConcilJ.UseVisualStyleBackColor = True
        '
        'btnConcilJ
        '
        Me.btnConcilJ.Image = Global.DiariMajor.My.Resources.Resources.run
        Me.btnConcilJ.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConcilJ.Location = New System.Drawing.Point(906, 46)
        Me.btnConcilJ.Name = "btnConcilJ"
        Me.btnConcilJ.Size = New System.Drawing.Size(64, 23)
        Me.btnConcilJ.TabIndex = 39
        Me.btnConcilJ.Text = "Iniciar"
        Me.btnConcilJ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConcilJ.UseVisualStyleBackColor = True
        '
        'BTStop
        '
        Me.BTStop.Image = Global.DiariMajor.My.Resources.Resources.stop_16
        Me.BTStop.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTStop.Location = New System.Drawing.Point(831, 18)
        Me.BTStop.Name = "BTStop"
        Me.BTStop.Size = New System.Drawing.Size(72, 23)
        Me.BTStop.TabIndex = 27
        Me.BTStop.Text = "&Stop"
        Me.BTStop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTStop.UseVisualStyleBackColor = True
        Me.BTStop.Visible = False
        '
        'BTCarregar
        '
        Me.BTCarregar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTCarregar.Image = Global.DiariMajor.My.Resources.Resources.run
        Me.BTCarregar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTCarregar.Location = New System.Drawing.Point(831, 47)
        Me.BTCarregar.Name = "BTCarregar"
        Me.BTCarregar.Size = New System.Drawing.Size(72, 23)
        Me.BTCarregar.TabIndex = 13
        Me.BTCarregar.Text = "I&niciar"
        Me.BTCarregar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTCarregar.UseVisualStyleBackColor = True
        Me.BTCarregar.Visible = False
        '
        'txtMarca
        '
        Me.txtMarca.Location = New System.Drawing.Point(802, 19)
        Me.txtMarca.MaxLength = 1
        Me.txtMarca.Name = "txtMarca"
        Me.txtMarca.Size = New System.Drawing.Size(23, 20)
        Me.txtMarca.TabIndex = 12
        Me.txtMarca.Text = "§"
        '
        'CbDivisa
        '
        Me.CbDivisa.DataSource = Me.DsGeneral.Divises
        Me.CbDivisa.DisplayMember = "NomMoneda"
        Me.CbDivisa.FormattingEnabled = True
        Me.CbDivisa.Location = New System.Drawing.Point(666, 19)
        Me.CbDivisa.Margin = New System.Windows.Forms.Padding(4)
        Me.CbDivisa.Name = "CbDivisa"
        Me.CbDivisa.Size = New System.Drawing.Size(86, 21)
        Me.CbDivisa.TabIndex = 11
        Me.CbDivisa.ValueMember = "id"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(759, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Marca"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(612, 22)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(46, 13)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "Moneda"
        '
        'BTAjuda2
        '
        Me.BTAjuda2.Image = Global.DiariMajor.My.Resources.Resources.Interrogant_NET_2
        Me.BTAjuda2.Location = New System.Drawing.Point(580, 47)
        Me.BTAjuda2.Margin = New System.Windows.Forms.Padding(4)
        Me.BTAjuda2.Name = "BTAjuda2"
        Me.BTAjuda2.Size = New System.Drawing.Size(24, 23)
        Me.BTAjuda2.TabIndex = 10
        Me.BTAjuda2.UseVisualStyleBackColor = True
        '
        'BtAjuda1
        '
        Me.BtAjuda1.Image = Global.DiariMajor.My.Resources.Resources.Interrogant_NET_2
        Me.BtAjuda1.Location = New System.Drawing.Point(580, 19)
        Me.BtAjuda1.Margin = New System.Windows.Forms.Padding(4)
        Me.BtAjuda1.Name = "BtAjuda1"
        Me.BtAjuda1.Size = New System.Drawing.Size(24, 23)
        Me.BtAjuda1.TabIndex = 7
        Me.BtAjuda1.UseVisualStyleBackColor = True
        '
        'TxtDescComp2
        '
        Me.TxtDescComp2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescComp2.Location = New System.Drawing.Point(189, 49)
        Me.TxtDescComp2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDescComp2.MaxLength = 50
        Me.TxtDescComp2.Name = "TxtDescComp2"
        Me.TxtDescComp2.Size = New System.Drawing.Size(383, 21)
        Me.TxtDescComp2.TabIndex = 9
        '
        'TxtDescComp1
        '
        Me.TxtDescComp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescComp1.Location = New System.Drawing.Point(189, 20)
        Me.TxtDescComp1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDescComp1.MaxLength = 50
        Me.TxtDescComp1.Name = "TxtDescComp1"
        Me.TxtDescComp1.Size = New System.Drawing.Size(383, 21)
        Me.TxtDescComp1.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 49)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "fins al compte"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 23)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Del compte"
        '
        'TxtCompteMax
        '
        Me.TxtCompteMax.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCompteMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCompteMax.Location = New System.Drawing.Point(97, 49)
        Me.TxtCompteMax.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCompteMax.MaxiLength = 8
        Me.TxtCompteMax.Name = "TxtCompteMax"
        Me.TxtCompteMax.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtCompteMax.setNumericDecimal = True
        Me.TxtCompteMax.setSenseSimbols = False
        Me.TxtCompteMax.Size = New System.Drawing.Size(84, 21)
        Me.TxtCompteMax.TabIndex = 8
        '
        'TxtCompteMin
        '
        Me.TxtCompteMin.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCompteMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCompteMin.Location = New System.Drawing.Point(97, 20)
        Me.TxtCompteMin.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCompteMin.MaxiLength = 8
        Me.TxtCompteMin.Name = "TxtCompteMin"
        Me.TxtCompteMin.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtCompteMin.setNumericDecimal = True
        Me.TxtCompteMin.setSenseSimbols = False
        Me.TxtCompteMin.Size = New System.Drawing.Size(84, 21)
        Me.TxtCompteMin.TabIndex = 5
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BDNavegador)
        Me.GroupBox1.Location = New System.Drawing.Point(365, 167)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(220, 36)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Visible = False
        '
        'BDNavegador
        '
        Me.BDNavegador.AddNewItem = Nothing
        Me.BDNavegador.BindingSource = Me.BDSComptes
        Me.BDNavegador.CountItem = Me.BindingNavigatorCountItem
        Me.BDNavegador.DeleteItem = Nothing
        Me.BDNavegador.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BDNavegador.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem})
        Me.BDNavegador.Location = New System.Drawing.Point(3, 8)
        Me.BDNavegador.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.BDNavegador.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.BDNavegador.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.BDNavegador.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.BDNavegador.Name = "BDNavegador"
        Me.BDNavegador.PositionItem = Me.BindingNavigatorPositionItem
        Me.BDNavegador.Size = New System.Drawing.Size(214, 25)
        Me.BDNavegador.TabIndex = 16
        Me.BDNavegador.Text = "BindingNavigator1"
        '
        'BDSComptes
        '
        Me.BDSComptes.DataMember = "Major"
        Me.BDSComptes.DataSource = Me.DsTaulaTemp
        '
        'DsTaulaTemp
        '
        Me.DsTaulaTemp.DataSetName = "DsDades"
        Me.DsTaulaTemp.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(37, 22)
        Me.BindingNavigatorCountItem.Text = "de {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Número total de elementos"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Moure primer"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Moure anterior"
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Posición"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 21)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Posició actual"
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Moure següent"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Moure últim"
        '
        'MarcarOKO
        '
        Me.MarcarOKO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MarcarOKO.AutoSize = True
        Me.MarcarOKO.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MarcarOKO.Location = New System.Drawing.Point(910, 654)
        Me.MarcarOKO.Name = "MarcarOKO"
        Me.MarcarOKO.Size = New System.Drawing.Size(66, 17)
        Me.MarcarOKO.TabIndex = 14
        Me.MarcarOKO.Text = "Conciliar"
        Me.MarcarOKO.UseVisualStyleBackColor = True
        Me.MarcarOKO.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TBTNou, Me.TBTCarregarDades, Me.TBTStop, Me.TBTMarcaGuarda, Me.BTRefAjuda, Me.TBTCalculadora, Me.TBTImprimirGraella})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1016, 25)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TBTNou
        '
        Me.TBTNou.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTNou.Image = Global.DiariMajor.My.Resources.Resources.Nou
        Me.TBTNou.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTNou.Name = "TBTNou"
        Me.TBTNou.Size = New System.Drawing.Size(23, 22)
        Me.TBTNou.Text = "Natejar formulari"
        '
        'TBTCarregarDades
        '
        Me.TBTCarregarDades.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTCarregarDades.Image = Global.DiariMajor.My.Resources.Resources.execute
        Me.TBTCarregarDades.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTCarregarDades.Name = "TBTCarregarDades"
        Me.TBTCarregarDades.Size = New System.Drawing.Size(23, 22)
        Me.TBTCarregarDades.Text = "Carregar dades"
        '
        'TBTStop
        '
        Me.TBTStop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTStop.Image = Global.DiariMajor.My.Resources.Resources.stop_16
        Me.TBTStop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTStop.Name = "TBTStop"
        Me.TBTStop.Size = New System.Drawing.Size(23, 22)
        Me.TBTStop.Text = "Parar procés"
        '
        'TBTMarcaGuarda
        '
        Me.TBTMarcaGuarda.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTMarcaGuarda.Image = Global.DiariMajor.My.Resources.Resources.Diskette
        Me.TBTMarcaGuarda.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTMarcaGuarda.Name = "TBTMarcaGuarda"
        Me.TBTMarcaGuarda.Size = New System.Drawing.Size(23, 22)
        Me.TBTMarcaGuarda.Text = "Marcar Guardar"
        Me.TBTMarcaGuarda.ToolTipText = "Guardar"
        Me.TBTMarcaGuarda.Visible = False
        '
        'BTRefAjuda
        '
        Me.BTRefAjuda.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BTRefAjuda.Image = Global.DiariMajor.My.Resources.Resources.Interrogant2_32x32
        Me.BTRefAjuda.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BTRefAjuda.Name = "BTRefAjuda"
        Me.BTRefAjuda.Size = New System.Drawing.Size(23, 22)
        Me.BTRefAjuda.Text = "ToolStripButton1"
        Me.BTRefAjuda.ToolTipText = "Ajuda conciliació saldo"
        '
        'TBTCalculadora
        '
        Me.TBTCalculadora.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TBTCalculadora.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTCalculadora.Image = Global.DiariMajor.My.Resources.Resources.CalculadoraXP
        Me.TBTCalculadora.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTCalculadora.Name = "TBTCalculadora"
        Me.TBTCalculadora.Size = New System.Drawing.Size(23, 22)
        Me.TBTCalculadora.Text = "ToolStripButton1"
        Me.TBTCalculadora.ToolTipText = "Calculadora (F5)"
        '
        'TBTImprimirGraella
        '
        Me.TBTImprimirGraella.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTImprimirGraella.Image = Global.DiariMajor.My.Resources.Resources.Impressora
        Me.TBTImprimirGraella.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTImprimirGraella.Name = "TBTImprimirGraella"
        Me.TBTImprimirGraella.Size = New System.Drawing.Size(23, 22)
        Me.TBTImprimirGraella.Text = "Imprimir"
        Me.TBTImprimirGraella.ToolTipText = "Imprimir conciliació"
        Me.TBTImprimirGraella.Visible = False
        '
        'RdPuntAuto
        '
        Me.RdPuntAuto.AutoSize = True
        Me.RdPuntAuto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdPuntAuto.Location = New System.Drawing.Point(13, 37)
        Me.RdPuntAuto.Name = "RdPuntAuto"
        Me.RdPuntAuto.Size = New System.Drawing.Size(183, 20)
        Me.RdPuntAuto.TabIndex = 1
        Me.RdPuntAuto.Text = "Conciliació automàtica"
        Me.RdPuntAuto.UseVisualStyleBackColor = True
        '
        'RDPuntMan
        '
        Me.RDPuntMan.AutoSize = True
        Me.RDPuntMan.Checked = True
        Me.RDPuntMan.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RDPuntMan.Location = New System.Drawing.Point(13, 60)
        Me.RDPuntMan.Name = "RDPuntMan"
        Me.RDPuntMan.Size = New System.Drawing.Size(157, 20)
        Me.RDPuntMan.TabIndex = 2
        Me.RDPuntMan.TabStop = True
        Me.RDPuntMan.Text = "Conciliació manual"
        Me.RDPuntMan.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Operacio"
        Me.DataGridViewTextBoxColumn1.FillWeight = 22.84264!
        Me.DataGridViewTextBoxColumn1.HeaderText = "Operacio"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 69
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Apunt"
        Me.DataGridViewTextBoxColumn2.FillWeight = 22.84264!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Apunt"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 69
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Dates"
        Me.DataGridViewTextBoxColumn3.FillWeight = 22.84264!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Dates"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 69
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Compte"
        Me.DataGridViewTextBoxColumn4.FillWeight = 22.84264!
        Me.DataGridViewTextBoxColumn4.HeaderText = "Compte"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 69
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Clau"
        Me.DataGridViewTextBoxColumn5.FillWeight = 22.84264!
        Me.DataGridViewTextBoxColumn5.HeaderText = "Clau"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 69
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Concepte"
        Me.DataGridViewTextBoxColumn6.FillWeight = 117.2589!
        Me.DataGridViewTextBoxColumn6.HeaderText = ""
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 354
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Debit"
        Me.DataGridViewTextBoxColumn7.FillWeight = 22.84264!
        Me.DataGridViewTextBoxColumn7.HeaderText = "Debit"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 69
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Credit"
        Me.DataGridViewTextBoxColumn8.FillWeight = 22.84264!
        Me.DataGridViewTextBoxColumn8.HeaderText = "Credit"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 69
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Conciliat"
        Me.DataGridViewTextBoxColumn9.FillWeight = 22.84264!
        Me.DataGridViewTextBoxColumn9.HeaderText = "Conciliat"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 69
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "ContConci"
        Me.DataGridViewTextBoxColumn10.HeaderText = "ContConci"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 91
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Moneda"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Moneda"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 44
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Canvi"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Canvi"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 43
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Venciment"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Venciment"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 43
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "EstatOperacio"
        Me.DataGridViewTextBoxColumn14.HeaderText = "EstatOperacio"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 43
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Usuari"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Usuari"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 44
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Exercici"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Exercici"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Visible = False
        Me.DataGridViewTextBoxColumn16.Width = 43
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "CentreCost"
        Me.DataGridViewTextBoxColumn17.HeaderText = "CentreCost"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Visible = False
        Me.DataGridViewTextBoxColumn17.Width = 43
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn18.HeaderText = "id"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.Visible = False
        Me.DataGridViewTextBoxColumn18.Width = 43
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "DescCompte"
        Me.DataGridViewTextBoxColumn19.HeaderText = "DescCompte"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Visible = False
        Me.DataGridViewTextBoxColumn19.Width = 44
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "Import"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Import"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.Visible = False
        Me.DataGridViewTextBoxColumn20.Width = 43
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "Empresa"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Empresa"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.Visible = False
        Me.DataGridViewTextBoxColumn21.Width = 43
        '
        'BtGuardar
        '
        Me.BtGuardar.Image = Global.DiariMajor.My.Resources.Resources.Diskette
        Me.BtGuardar.Location = New System.Drawing.Point(244, 433)
        Me.BtGuardar.Name = "BtGuardar"
        Me.BtGuardar.Size = New System.Drawing.Size(23, 23)
        Me.BtGuardar.TabIndex = 10
        Me.BtGuardar.UseVisualStyleBackColor = True
        Me.BtGuardar.Visible = False
        '
        'RdTreuConcilAuto
        '
        Me.RdTreuConcilAuto.AutoSize = True
        Me.RdTreuConcilAuto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdTreuConcilAuto.Location = New System.Drawing.Point(202, 37)
        Me.RdTreuConcilAuto.Name = "RdTreuConcilAuto"
        Me.RdTreuConcilAuto.Size = New System.Drawing.Size(209, 20)
        Me.RdTreuConcilAuto.TabIndex = 3
        Me.RdTreuConcilAuto.Text = "Desconciliació automàtica"
        Me.RdTreuConcilAuto.UseVisualStyleBackColor = True
        '
        'RdTreuConcilMan
        '
        Me.RdTreuConcilMan.AutoSize = True
        Me.RdTreuConcilMan.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdTreuConcilMan.Location = New System.Drawing.Point(202, 60)
        Me.RdTreuConcilMan.Name = "RdTreuConcilMan"
        Me.RdTreuConcilMan.Size = New System.Drawing.Size(183, 20)
        Me.RdTreuConcilMan.TabIndex = 4
        Me.RdTreuConcilMan.Text = "Desconciliació manual"
        Me.RdTreuConcilMan.UseVisualStyleBackColor = True
        '
        'TotalDebit
        '
        Me.TotalDebit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TotalDebit.BackColor = System.Drawing.Color.White
        Me.TotalDebit.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TotalDebit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalDebit.Location = New System.Drawing.Point(677, 652)
        Me.TotalDebit.MaxiLength = 0
        Me.TotalDebit.Name = "TotalDebit"
        Me.TotalDebit.ReadOnly = True
        Me.TotalDebit.setNumericDecimal = False
        Me.TotalDebit.setSenseSimbols = False
        Me.TotalDebit.Size = New System.Drawing.Size(105, 22)
        Me.TotalDebit.TabIndex = 16
        Me.TotalDebit.TabStop = False
        Me.TotalDebit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TotalCredit
        '
        Me.TotalCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TotalCredit.BackColor = System.Drawing.Color.White
        Me.TotalCredit.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TotalCredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalCredit.Location = New System.Drawing.Point(788, 652)
        Me.TotalCredit.MaxiLength = 0
        Me.TotalCredit.Name = "TotalCredit"
        Me.TotalCredit.ReadOnly = True
        Me.TotalCredit.setNumericDecimal = False
        Me.TotalCredit.setSenseSimbols = False
        Me.TotalCredit.Size = New System.Drawing.Size(105, 22)
        Me.TotalCredit.TabIndex = 17
        Me.TotalCredit.TabStop = False
        Me.TotalCredit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BTMarcarOKO
        '
        Me.BTMarcarOKO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTMarcarOKO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTMarcarOKO.Image = Global.DiariMajor.My.Resources.Resources.execute
        Me.BTMarcarOKO.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTMarcarOKO.Location = New System.Drawing.Point(443, 652)
        Me.BTMarcarOKO.Name = "BTMarcarOKO"
        Me.BTMarcarOKO.Size = New System.Drawing.Size(107, 50)
        Me.BTMarcarOKO.TabIndex = 18
        Me.BTMarcarOKO.Text = "&Conciliar"
        Me.BTMarcarOKO.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTMarcarOKO.UseVisualStyleBackColor = True
        Me.BTMarcarOKO.Visible = False
        '
        'txtSaldoCompte
        '
        Me.txtSaldoCompte.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtSaldoCompte.BackColor = System.Drawing.Color.White
        Me.txtSaldoCompte.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSaldoCompte.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldoCompte.ForeColor = System.Drawing.Color.Blue
        Me.txtSaldoCompte.Location = New System.Drawing.Point(67, 654)
        Me.txtSaldoCompte.MaxiLength = 0
        Me.txtSaldoCompte.Name = "txtSaldoCompte"
        Me.txtSaldoCompte.ReadOnly = True
        Me.txtSaldoCompte.setNumericDecimal = False
        Me.txtSaldoCompte.setSenseSimbols = False
        Me.txtSaldoCompte.Size = New System.Drawing.Size(115, 22)
        Me.txtSaldoCompte.TabIndex = 19
        Me.txtSaldoCompte.TabStop = False
        Me.txtSaldoCompte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LCompte
        '
        Me.LCompte.AutoSize = True
        Me.LCompte.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCompte.Location = New System.Drawing.Point(121, 177)
        Me.LCompte.Name = "LCompte"
        Me.LCompte.Size = New System.Drawing.Size(0, 18)
        Me.LCompte.TabIndex = 21
        '
        'LDescCompte
        '
        Me.LDescCompte.AutoSize = True
        Me.LDescCompte.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LDescCompte.Location = New System.Drawing.Point(220, 177)
        Me.LDescCompte.Name = "LDescCompte"
        Me.LDescCompte.Size = New System.Drawing.Size(0, 18)
        Me.LDescCompte.TabIndex = 22
        '
        'CBSeleccionarTot
        '
        Me.CBSeleccionarTot.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CBSeleccionarTot.AutoSize = True
        Me.CBSeleccionarTot.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CBSeleccionarTot.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBSeleccionarTot.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CBSeleccionarTot.Location = New System.Drawing.Point(852, 57)
        Me.CBSeleccionarTot.Name = "CBSeleccionarTot"
        Me.CBSeleccionarTot.Size = New System.Drawing.Size(15, 14)
        Me.CBSeleccionarTot.TabIndex = 23
        Me.CBSeleccionarTot.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CBSeleccionarTot.UseVisualStyleBackColor = True
        Me.CBSeleccionarTot.Visible = False
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(800, 41)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(93, 13)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Seleccionar tot"
        Me.Label4.Visible = False
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 657)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 15)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "Saldo"
        '
        'TXTDiferencia
        '
        Me.TXTDiferencia.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TXTDiferencia.BackColor = System.Drawing.Color.White
        Me.TXTDiferencia.ColorFocus = System.Drawing.Color.Empty
        Me.TXTDiferencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TXTDiferencia.ForeColor = System.Drawing.Color.Blue
        Me.TXTDiferencia.Location = New System.Drawing.Point(556, 652)
        Me.TXTDiferencia.MaxiLength = 0
        Me.TXTDiferencia.Name = "TXTDiferencia"
        Me.TXTDiferencia.ReadOnly = True
        Me.TXTDiferencia.setNumericDecimal = False
        Me.TXTDiferencia.setSenseSimbols = False
        Me.TXTDiferencia.Size = New System.Drawing.Size(115, 22)
        Me.TXTDiferencia.TabIndex = 26
        Me.TXTDiferencia.TabStop = False
        Me.TXTDiferencia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.DiariMajor.My.Resources.Resources.Hglass
        Me.PictureBox1.Location = New System.Drawing.Point(696, 28)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(69, 60)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 27
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'BTMarcarOKO2
        '
        Me.BTMarcarOKO2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTMarcarOKO2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTMarcarOKO2.Image = Global.DiariMajor.My.Resources.Resources.execute
        Me.BTMarcarOKO2.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTMarcarOKO2.Location = New System.Drawing.Point(587, 175)
        Me.BTMarcarOKO2.Name = "BTMarcarOKO2"
        Me.BTMarcarOKO2.Size = New System.Drawing.Size(34, 28)
        Me.BTMarcarOKO2.TabIndex = 29
        Me.BTMarcarOKO2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTMarcarOKO2.UseVisualStyleBackColor = True
        Me.BTMarcarOKO2.Visible = False
        '
        'BTExtractes
        '
        Me.BTExtractes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTExtractes.Location = New System.Drawing.Point(902, 37)
        Me.BTExtractes.Name = "BTExtractes"
        Me.BTExtractes.Size = New System.Drawing.Size(88, 26)
        Me.BTExtractes.TabIndex = 38
        Me.BTExtractes.Text = "E&xtractes"
        Me.BTExtractes.UseVisualStyleBackColor = True
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(220, 3)
        Me.ToolStripContainer1.ContentPanel.Visible = False
        Me.ToolStripContainer1.Location = New System.Drawing.Point(624, 167)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(220, 28)
        Me.ToolStripContainer1.TabIndex = 40
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        ' The top panel shows the container's colour: Mono's ToolStripPanel refuses a Transparent BackColor.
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
        Me.DGVisor.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Operacio, Me.Apunt, Me.DatesDataGridViewTextBoxColumn, Me.Clau, Me.Concepte, Me.Compte, Me.DescCompte, Me.Moneda, Me.Import, Me.Debit, Me.Credit, Me.Conciliat, Me.Canvi, Me.Venciment, Me.EstatOperacio, Me.Usuari, Me.CentreCost, Me.Id, Me.ContConci, Me.MarcarFila})
        Me.DGVisor.DataMember = "MajorConcil"
        Me.DGVisor.DataSource = Me.DsGeneral
        Me.DGVisor.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DGVisor.Location = New System.Drawing.Point(12, 209)
        Me.DGVisor.Name = "DGVisor"
        Me.DGVisor.RowHeadersVisible = False
        Me.DGVisor.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVisor.Size = New System.Drawing.Size(991, 434)
        Me.DGVisor.TabIndex = 3
        '
        'btnConcil2J
        '
        Me.btnConcil2J.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConcil2J.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConcil2J.Image = Global.DiariMajor.My.Resources.Resources.execute
        Me.btnConcil2J.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnConcil2J.Location = New System.Drawing.Point(899, 652)
        Me.btnConcil2J.Name = "btnConcil2J"
        Me.btnConcil2J.Size = New System.Drawing.Size(105, 50)
        Me.btnConcil2J.TabIndex = 41
        Me.btnConcil2J.Text = "&Conciliar"
        Me.btnConcil2J.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnConcil2J.UseVisualStyleBackColor = True
        '
        'btnConcilAux
        '
        Me.btnConcilAux.Image = Global.DiariMajor.My.Resources.Resources.execute
        Me.btnConcilAux.Location = New System.Drawing.Point(869, 175)
        Me.btnConcilAux.Name = "btnConcilAux"
        Me.btnConcilAux.Size = New System.Drawing.Size(34, 28)
        Me.btnConcilAux.TabIndex = 41
        Me.btnConcilAux.UseVisualStyleBackColor = True
        '
        'bInvertir
        '
        Me.bInvertir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bInvertir.Image = CType(resources.GetObject("bInvertir.Image"), System.Drawing.Image)
        Me.bInvertir.Location = New System.Drawing.Point(914, 182)
        Me.bInvertir.Name = "bInvertir"
        Me.bInvertir.Size = New System.Drawing.Size(30, 24)
        Me.bInvertir.TabIndex = 44
        Me.bInvertir.UseVisualStyleBackColor = True
        '
        'bCap
        '
        Me.bCap.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bCap.Image = CType(resources.GetObject("bCap.Image"), System.Drawing.Image)
        Me.bCap.Location = New System.Drawing.Point(944, 182)
        Me.bCap.Name = "bCap"
        Me.bCap.Size = New System.Drawing.Size(30, 24)
        Me.bCap.TabIndex = 43
        Me.bCap.UseVisualStyleBackColor = True
        '
        'bTots
        '
        Me.bTots.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bTots.Image = CType(resources.GetObject("bTots.Image"), System.Drawing.Image)
        Me.bTots.Location = New System.Drawing.Point(974, 182)
        Me.bTots.Name = "bTots"
        Me.bTots.Size = New System.Drawing.Size(30, 24)
        Me.bTots.TabIndex = 42
        Me.bTots.UseVisualStyleBackColor = True
        '
        'Operacio
        '
        Me.Operacio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Operacio.DataPropertyName = "Operacio"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Operacio.DefaultCellStyle = DataGridViewCellStyle1
        Me.Operacio.FillWeight = 65.0!
        Me.Operacio.HeaderText = "Operació"
        Me.Operacio.Name = "Operacio"
        Me.Operacio.ReadOnly = True
        Me.Operacio.Width = 60
        '
        'Apunt
        '
        Me.Apunt.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Apunt.DataPropertyName = "Apunt"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Apunt.DefaultCellStyle = DataGridViewCellStyle2
        Me.Apunt.FillWeight = 38.53785!
        Me.Apunt.HeaderText = "Apunt"
        Me.Apunt.Name = "Apunt"
        Me.Apunt.ReadOnly = True
        Me.Apunt.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Apunt.Width = 45
        '
        'DatesDataGridViewTextBoxColumn
        '
        Me.DatesDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DatesDataGridViewTextBoxColumn.DataPropertyName = "Dia"
        DataGridViewCellStyle3.Format = "d"
        Me.DatesDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.DatesDataGridViewTextBoxColumn.FillWeight = 75.0!
        Me.DatesDataGridViewTextBoxColumn.HeaderText = "Dates"
        Me.DatesDataGridViewTextBoxColumn.Name = "DatesDataGridViewTextBoxColumn"
        Me.DatesDataGridViewTextBoxColumn.ReadOnly = True
        Me.DatesDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DatesDataGridViewTextBoxColumn.Width = 80
        '
        'Clau
        '
        Me.Clau.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Clau.DataPropertyName = "Clau"
        Me.Clau.FillWeight = 30.0!
        Me.Clau.HeaderText = "Clau"
        Me.Clau.Name = "Clau"
        Me.Clau.ReadOnly = True
        Me.Clau.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Clau.Visible = False
        Me.Clau.Width = 35
        '
        'Concepte
        '
        Me.Concepte.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Concepte.DataPropertyName = "Concepte"
        Me.Concepte.FillWeight = 200.0!
        Me.Concepte.HeaderText = "Concepte"
        Me.Concepte.Name = "Concepte"
        Me.Concepte.ReadOnly = True
        '
        'Compte
        '
        Me.Compte.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Compte.DataPropertyName = "Compte"
        Me.Compte.FillWeight = 70.0!
        Me.Compte.HeaderText = "Compte"
        Me.Compte.Name = "Compte"
        Me.Compte.ReadOnly = True
        Me.Compte.Visible = False
        Me.Compte.Width = 72
        '
        'DescCompte
        '
        Me.DescCompte.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DescCompte.DataPropertyName = "DescCompte"
        Me.DescCompte.FillWeight = 190.0!
        Me.DescCompte.HeaderText = "DescCompte"
        Me.DescCompte.Name = "DescCompte"
        Me.DescCompte.ReadOnly = True
        Me.DescCompte.Visible = False
        '
        'Moneda
        '
        Me.Moneda.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Moneda.DataPropertyName = "Moneda"
        Me.Moneda.HeaderText = "M"
        Me.Moneda.Name = "Moneda"
        Me.Moneda.ReadOnly = True
        Me.Moneda.Visible = False
        Me.Moneda.Width = 20
        '
        'Import
        '
        Me.Import.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Import.DataPropertyName = "Import"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.MenuHighlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Import.DefaultCellStyle = DataGridViewCellStyle4
        Me.Import.FillWeight = 25.0!
        Me.Import.HeaderText = "O"
        Me.Import.Name = "Import"
        Me.Import.ReadOnly = True
        Me.Import.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Import.Width = 20
        '
        'Debit
        '
        Me.Debit.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Debit.DataPropertyName = "Debit"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.Debit.DefaultCellStyle = DataGridViewCellStyle5
        Me.Debit.FillWeight = 73.0!
        Me.Debit.HeaderText = "Dèbit"
        Me.Debit.Name = "Debit"
        Me.Debit.ReadOnly = True
        Me.Debit.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Debit.Width = 129
        '
        'Credit
        '
        Me.Credit.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Credit.DataPropertyName = "Credit"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.Credit.DefaultCellStyle = DataGridViewCellStyle6
        Me.Credit.FillWeight = 73.0!
        Me.Credit.HeaderText = "Crèdit"
        Me.Credit.Name = "Credit"
        Me.Credit.ReadOnly = True
        Me.Credit.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Credit.Width = 129
        '
        'Conciliat
        '
        Me.Conciliat.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Conciliat.DataPropertyName = "Conciliat"
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Conciliat.DefaultCellStyle = DataGridViewCellStyle7
        Me.Conciliat.FillWeight = 34.0!
        Me.Conciliat.HeaderText = "Conciliat"
        Me.Conciliat.Name = "Conciliat"
        Me.Conciliat.ReadOnly = True
        Me.Conciliat.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Conciliat.Width = 35
        '
        'Canvi
        '
        Me.Canvi.DataPropertyName = "Canvi"
        Me.Canvi.HeaderText = "Canvi"
        Me.Canvi.Name = "Canvi"
        Me.Canvi.Visible = False
        '
        'Venciment
        '
        Me.Venciment.DataPropertyName = "Venciment"
        Me.Venciment.HeaderText = "Venciment"
        Me.Venciment.Name = "Venciment"
        Me.Venciment.Visible = False
        '
        'EstatOperacio
        '
        Me.EstatOperacio.DataPropertyName = "EstatOperacio"
        Me.EstatOperacio.HeaderText = "EstatOperacio"
        Me.EstatOperacio.Name = "EstatOperacio"
        Me.EstatOperacio.Visible = False
        '
        'Usuari
        '
        Me.Usuari.DataPropertyName = "Usuari"
        Me.Usuari.HeaderText = "Usuari"
        Me.Usuari.Name = "Usuari"
        Me.Usuari.Visible = False
        '
        'CentreCost
        '
        Me.CentreCost.DataPropertyName = "CentreCost"
        Me.CentreCost.HeaderText = "CentreCost"
        Me.CentreCost.Name = "CentreCost"
        Me.CentreCost.Visible = False
        '
        'Id
        '
        Me.Id.DataPropertyName = "id"
        Me.Id.HeaderText = "id"
        Me.Id.Name = "Id"
        Me.Id.Visible = False
        '
        'ContConci
        '
        Me.ContConci.DataPropertyName = "ContConci"
        Me.ContConci.HeaderText = "ContConci"
        Me.ContConci.Name = "ContConci"
        Me.ContConci.Visible = False
        '
        'MarcarFila
        '
        Me.MarcarFila.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.MarcarFila.FalseValue = "0"
        Me.MarcarFila.FillWeight = 34.0!
        Me.MarcarFila.HeaderText = ""
        Me.MarcarFila.Name = "MarcarFila"
        Me.MarcarFila.TrueValue = "1"
        Me.MarcarFila.Width = 35
        '
        'ConciliacioCompte
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 741)
        Me.Controls.Add(Me.bInvertir)
        Me.Controls.Add(Me.bCap)
        Me.Controls.Add(Me.bTots)
        Me.Controls.Add(Me.btnConcilAux)
        Me.Controls.Add(Me.btnConcil2J)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Controls.Add(Me.BTExtractes)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BTMarcarOKO2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TXTDiferencia)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtSaldoCompte)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CBSeleccionarTot)
        Me.Controls.Add(Me.LDescCompte)
        Me.Controls.Add(Me.LCompte)
        Me.Controls.Add(Me.BTMarcarOKO)
        Me.Controls.Add(Me.TotalCredit)
        Me.Controls.Add(Me.TotalDebit)
        Me.Controls.Add(Me.RdTreuConcilMan)
        Me.Controls.Add(Me.RdTreuConcilAuto)
        Me.Controls.Add(Me.MarcarOKO)
        Me.Controls.Add(Me.RDPuntMan)
        Me.Controls.Add(Me.RdPuntAuto)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.DGVisor)
        Me.Controls.Add(Me.GBComptes)
        Me.Controls.Add(Me.BtGuardar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "ConciliacioCompte"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Conciliació de compte"
        Me.GBComptes.ResumeLayout(False)
        Me.GBComptes.PerformLayout()
        CType(Me.BNComptes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BNComptes.ResumeLayout(False)
        Me.BNComptes.PerformLayout()
        CType(Me.BSComptes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsGeneral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.BDNavegador, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BDNavegador.ResumeLayout(False)
        Me.BDNavegador.PerformLayout()
        CType(Me.BDSComptes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsTaulaTemp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        CType(Me.DGVisor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
