Partial Class PlaComptes
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PlaComptes))
        Me.TBEines = New System.Windows.Forms.ToolStrip()
        Me.NovaCompte = New System.Windows.Forms.ToolStripButton()
        Me.GuardarCompte = New System.Windows.Forms.ToolStripButton()
        Me.BorrarCompte = New System.Windows.Forms.ToolStripButton()
        Me.TBTImprimir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.TBTLleiCompta = New System.Windows.Forms.ToolStripButton()
        Me.ReferComptes = New System.Windows.Forms.ToolStripButton()
        Me.TBTAdjuntaPlacompte = New System.Windows.Forms.ToolStripButton()
        Me.BTRefAjuda = New System.Windows.Forms.ToolStripButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Opcions = New System.Windows.Forms.TabControl()
        Me.DadesPrincipals = New System.Windows.Forms.TabPage()
        Me.TrComptes = New AdvancedDataGridView.TreeGridView()
        Me.Compte = New AdvancedDataGridView.TreeGridColumn()
        Me.Descripcio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NRT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Mon = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pagament = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.imatges = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RBres = New System.Windows.Forms.RadioButton()
        Me.OpcBtMultimoneda = New System.Windows.Forms.RadioButton()
        Me.OpcBtPassiu = New System.Windows.Forms.RadioButton()
        Me.OpcBtActiu = New System.Windows.Forms.RadioButton()
        Me.EstatCompte = New System.Windows.Forms.ComboBox()
        Me.LGuio = New System.Windows.Forms.Label()
        Me.LEstat = New System.Windows.Forms.Label()
        Me.DadesCompte = New System.Windows.Forms.TabPage()
        Me.txtSwift = New System.Windows.Forms.TextBox()
        Me.chkSplitIBAN = New System.Windows.Forms.CheckBox()
        Me.txtIBAN = New ControlsNetHermes.G2MaskedTextBox()
        Me.BTGuardar = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbPaís = New System.Windows.Forms.ComboBox()
        Me.DsMySql1 = New Fitxers.DSMySql()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtNomFiscal = New System.Windows.Forms.TextBox()
        Me.TxtComentari = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtMail = New System.Windows.Forms.TextBox()
        Me.TxtFax = New System.Windows.Forms.TextBox()
        Me.TxtMobil = New System.Windows.Forms.TextBox()
        Me.TxtTelefon = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CBFormaPagament = New System.Windows.Forms.ComboBox()
        Me.LCompteNom = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LCompte = New System.Windows.Forms.Label()
        Me.CbBanc = New System.Windows.Forms.ComboBox()
        Me.TxtPoblacio = New G2NETControls.G2TextBox()
        Me.TxtAdreca = New G2NETControls.G2TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lNRT = New System.Windows.Forms.Label()
        Me.TxtNRT = New G2NETControls.G2TextBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BtAjuda = New System.Windows.Forms.Button()
        Me.TxtNumCompte = New ControlsNetHermes.G2MaskedTextBox()
        Me.TxtDesignacio = New G2NETControls.G2TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Multimoneda = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.OpcionsRato = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BorrarCompteRato = New System.Windows.Forms.ToolStripMenuItem()
        Me.BarraPro = New System.Windows.Forms.ProgressBar()
        Me.btnMiniGuardar = New System.Windows.Forms.Button()
        Me.TBEines.SuspendLayout()
        Me.Opcions.SuspendLayout()
        Me.DadesPrincipals.SuspendLayout()
        CType(Me.TrComptes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.DadesCompte.SuspendLayout()
        CType(Me.DsMySql1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.OpcionsRato.SuspendLayout()
        Me.SuspendLayout()
        '
        'TBEines
        '
        Me.TBEines.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NovaCompte, Me.GuardarCompte, Me.BorrarCompte, Me.TBTImprimir, Me.ToolStripLabel1, Me.TBTLleiCompta, Me.ReferComptes, Me.TBTAdjuntaPlacompte, Me.BTRefAjuda})
        Me.TBEines.Location = New System.Drawing.Point(0, 0)
        Me.TBEines.Name = "TBEines"
        Me.TBEines.Size = New System.Drawing.Size(852, 25)
        Me.TBEines.TabIndex = 22
        Me.TBEines.Text = "ToolStrip1"
        '
        'NovaCompte
        '
        Me.NovaCompte.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NovaCompte.Image = My.Resources.Resources.Nou
        Me.NovaCompte.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NovaCompte.Name = "NovaCompte"
        Me.NovaCompte.Size = New System.Drawing.Size(23, 22)
        Me.NovaCompte.ToolTipText = "Nou compte"
        '
        'GuardarCompte
        '
        Me.GuardarCompte.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.GuardarCompte.Image = My.Resources.Resources.Diskette
        Me.GuardarCompte.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.GuardarCompte.Margin = New System.Windows.Forms.Padding(0)
        Me.GuardarCompte.Name = "GuardarCompte"
        Me.GuardarCompte.Size = New System.Drawing.Size(23, 25)
        Me.GuardarCompte.ToolTipText = "Guardar compte"
        '
        'BorrarCompte
        '
        Me.BorrarCompte.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BorrarCompte.Image = My.Resources.Resources.Paperera
        Me.BorrarCompte.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BorrarCompte.Name = "BorrarCompte"
        Me.BorrarCompte.Size = New System.Drawing.Size(23, 22)
        Me.BorrarCompte.Text = "Eliminar"
        Me.BorrarCompte.ToolTipText = "Eliminar compte"
        '
        'TBTImprimir
        '
        Me.TBTImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTImprimir.Image = My.Resources.Resources.Impressora
        Me.TBTImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTImprimir.Name = "TBTImprimir"
        Me.TBTImprimir.Size = New System.Drawing.Size(23, 22)
        Me.TBTImprimir.ToolTipText = "Visualitzar comptes"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(22, 22)
        Me.ToolStripLabel1.Text = "     "
        '
        'TBTLleiCompta
        '
        Me.TBTLleiCompta.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTLleiCompta.Image = My.Resources.Resources._and
        Me.TBTLleiCompta.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTLleiCompta.Name = "TBTLleiCompta"
        Me.TBTLleiCompta.Size = New System.Drawing.Size(23, 22)
        Me.TBTLleiCompta.Text = "Llei de comptabilitat"
        '
        'ReferComptes
        '
        Me.ReferComptes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ReferComptes.Image = My.Resources.Resources.Desfer
        Me.ReferComptes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ReferComptes.Name = "ReferComptes"
        Me.ReferComptes.Size = New System.Drawing.Size(23, 22)
        Me.ReferComptes.Text = "Restaurar dades"
        Me.ReferComptes.ToolTipText = "Desfer canvis"
        Me.ReferComptes.Visible = False
        '
        'TBTAdjuntaPlacompte
        '
        Me.TBTAdjuntaPlacompte.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTAdjuntaPlacompte.Image = My.Resources.Resources.money06
        Me.TBTAdjuntaPlacompte.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTAdjuntaPlacompte.Name = "TBTAdjuntaPlacompte"
        Me.TBTAdjuntaPlacompte.Size = New System.Drawing.Size(23, 22)
        Me.TBTAdjuntaPlacompte.Text = "pla de comptes"
        Me.TBTAdjuntaPlacompte.ToolTipText = "Pla de comptes"
        '
        'BTRefAjuda
        '
        Me.BTRefAjuda.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BTRefAjuda.Image = My.Resources.Resources.Interrogant2_32x32
        Me.BTRefAjuda.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BTRefAjuda.Name = "BTRefAjuda"
        Me.BTRefAjuda.Size = New System.Drawing.Size(23, 22)
        Me.BTRefAjuda.Text = "ToolStripButton1"
        Me.BTRefAjuda.ToolTipText = "Ajuda pla de comptes"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(34, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "Compte:"
        '
        'Opcions
        '
        Me.Opcions.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Opcions.Controls.Add(Me.DadesPrincipals)
        Me.Opcions.Controls.Add(Me.DadesCompte)
        Me.Opcions.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opcions.Location = New System.Drawing.Point(12, 138)
        Me.Opcions.Name = "Opcions"
        Me.Opcions.SelectedIndex = 0
        Me.Opcions.Size = New System.Drawing.Size(828, 459)
        Me.Opcions.TabIndex = 6
        '
        'DadesPrincipals
        '
        Me.DadesPrincipals.Controls.Add(Me.TrComptes)
        Me.DadesPrincipals.Controls.Add(Me.GroupBox1)
        Me.DadesPrincipals.Controls.Add(Me.EstatCompte)
        Me.DadesPrincipals.Controls.Add(Me.LGuio)
        Me.DadesPrincipals.Controls.Add(Me.LEstat)
        Me.DadesPrincipals.Location = New System.Drawing.Point(4, 25)
        Me.DadesPrincipals.Name = "DadesPrincipals"
        Me.DadesPrincipals.Padding = New System.Windows.Forms.Padding(3)
        Me.DadesPrincipals.Size = New System.Drawing.Size(820, 430)
        Me.DadesPrincipals.TabIndex = 0
        Me.DadesPrincipals.Text = "Tots els comptes"
        Me.DadesPrincipals.UseVisualStyleBackColor = True
        '
        'TrComptes
        '
        Me.TrComptes.AllowUserToAddRows = False
        Me.TrComptes.AllowUserToDeleteRows = False
        Me.TrComptes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.TrComptes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TrComptes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Compte, Me.Descripcio, Me.Estat, Me.NRT, Me.Mon, Me.Pagament})
        Me.TrComptes.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.TrComptes.ImageList = Me.imatges
        Me.TrComptes.Location = New System.Drawing.Point(9, 3)
        Me.TrComptes.MultiSelect = False
        Me.TrComptes.Name = "TrComptes"
        Me.TrComptes.RowHeadersVisible = False
        Me.TrComptes.Size = New System.Drawing.Size(804, 418)
        Me.TrComptes.TabIndex = 34
        '
        'Compte
        '
        Me.Compte.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Compte.DefaultCellStyle = DataGridViewCellStyle1
        Me.Compte.DefaultNodeImage = Nothing
        Me.Compte.HeaderText = "Compte"
        Me.Compte.Name = "Compte"
        Me.Compte.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Compte.Width = 250
        '
        'Descripcio
        '
        Me.Descripcio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Descripcio.HeaderText = "Descripció"
        Me.Descripcio.Name = "Descripcio"
        Me.Descripcio.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Estat
        '
        Me.Estat.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Estat.HeaderText = "Estat"
        Me.Estat.Name = "Estat"
        Me.Estat.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Estat.Visible = False
        '
        'NRT
        '
        Me.NRT.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.NRT.HeaderText = "NRT"
        Me.NRT.Name = "NRT"
        Me.NRT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.NRT.Width = 120
        '
        'Mon
        '
        Me.Mon.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Mon.HeaderText = "Multidivisa"
        Me.Mon.Name = "Mon"
        Me.Mon.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Mon.Width = 68
        '
        'Pagament
        '
        Me.Pagament.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Pagament.HeaderText = "FPag."
        Me.Pagament.Name = "Pagament"
        Me.Pagament.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Pagament.Width = 61
        '
        'imatges
        '
        Me.imatges.ImageStream = CType(resources.GetObject("imatges.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imatges.TransparentColor = System.Drawing.Color.Transparent
        Me.imatges.Images.SetKeyName(0, "money02.gif")
        Me.imatges.Images.SetKeyName(1, "money03.gif")
        Me.imatges.Images.SetKeyName(2, "money04.gif")
        Me.imatges.Images.SetKeyName(3, "money10.gif")
        Me.imatges.Images.SetKeyName(4, "money30.gif")
        Me.imatges.Images.SetKeyName(5, "money06.gif")
        Me.imatges.Images.SetKeyName(6, "money26.gif")
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.RBres)
        Me.GroupBox1.Controls.Add(Me.OpcBtMultimoneda)
        Me.GroupBox1.Controls.Add(Me.OpcBtPassiu)
        Me.GroupBox1.Controls.Add(Me.OpcBtActiu)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 380)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(507, 44)
        Me.GroupBox1.TabIndex = 33
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Llegenda"
        '
        'RBres
        '
        Me.RBres.AutoSize = True
        Me.RBres.Checked = True
        Me.RBres.Location = New System.Drawing.Point(206, 19)
        Me.RBres.Name = "RBres"
        Me.RBres.Size = New System.Drawing.Size(54, 20)
        Me.RBres.TabIndex = 34
        Me.RBres.TabStop = True
        Me.RBres.Text = "Res"
        Me.RBres.UseVisualStyleBackColor = True
        '
        'OpcBtMultimoneda
        '
        Me.OpcBtMultimoneda.AutoSize = True
        Me.OpcBtMultimoneda.Location = New System.Drawing.Point(129, 19)
        Me.OpcBtMultimoneda.Name = "OpcBtMultimoneda"
        Me.OpcBtMultimoneda.Size = New System.Drawing.Size(100, 20)
        Me.OpcBtMultimoneda.TabIndex = 39
        Me.OpcBtMultimoneda.TabStop = True
        Me.OpcBtMultimoneda.Text = "Multidivisa"
        Me.OpcBtMultimoneda.UseVisualStyleBackColor = True
        '
        'OpcBtPassiu
        '
        Me.OpcBtPassiu.AutoSize = True
        Me.OpcBtPassiu.Location = New System.Drawing.Point(67, 19)
        Me.OpcBtPassiu.Name = "OpcBtPassiu"
        Me.OpcBtPassiu.Size = New System.Drawing.Size(73, 20)
        Me.OpcBtPassiu.TabIndex = 38
        Me.OpcBtPassiu.TabStop = True
        Me.OpcBtPassiu.Text = "Passiu"
        Me.OpcBtPassiu.UseVisualStyleBackColor = True
        '
        'OpcBtActiu
        '
        Me.OpcBtActiu.AutoSize = True
        Me.OpcBtActiu.Location = New System.Drawing.Point(12, 19)
        Me.OpcBtActiu.Name = "OpcBtActiu"
        Me.OpcBtActiu.Size = New System.Drawing.Size(60, 20)
        Me.OpcBtActiu.TabIndex = 37
        Me.OpcBtActiu.TabStop = True
        Me.OpcBtActiu.Text = "Actiu"
        Me.OpcBtActiu.UseVisualStyleBackColor = True
        '
        'EstatCompte
        '
        Me.EstatCompte.FormattingEnabled = True
        Me.EstatCompte.Items.AddRange(New Object() {"Actiu", "Passiu"})
        Me.EstatCompte.Location = New System.Drawing.Point(576, 139)
        Me.EstatCompte.Name = "EstatCompte"
        Me.EstatCompte.Size = New System.Drawing.Size(78, 24)
        Me.EstatCompte.TabIndex = 4
        Me.EstatCompte.Visible = False
        '
        'LGuio
        '
        Me.LGuio.AutoSize = True
        Me.LGuio.Location = New System.Drawing.Point(560, 143)
        Me.LGuio.Name = "LGuio"
        Me.LGuio.Size = New System.Drawing.Size(13, 16)
        Me.LGuio.TabIndex = 6
        Me.LGuio.Text = "-"
        Me.LGuio.Visible = False
        '
        'LEstat
        '
        Me.LEstat.AutoSize = True
        Me.LEstat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LEstat.Location = New System.Drawing.Point(573, 123)
        Me.LEstat.Name = "LEstat"
        Me.LEstat.Size = New System.Drawing.Size(73, 13)
        Me.LEstat.TabIndex = 8
        Me.LEstat.Text = "Actiu / Passiu"
        Me.LEstat.Visible = False
        '
        'DadesCompte
        '
        Me.DadesCompte.Controls.Add(Me.txtSwift)
        Me.DadesCompte.Controls.Add(Me.chkSplitIBAN)
        Me.DadesCompte.Controls.Add(Me.txtIBAN)
        Me.DadesCompte.Controls.Add(Me.BTGuardar)
        Me.DadesCompte.Controls.Add(Me.Label16)
        Me.DadesCompte.Controls.Add(Me.Label3)
        Me.DadesCompte.Controls.Add(Me.cbPaís)
        Me.DadesCompte.Controls.Add(Me.Label15)
        Me.DadesCompte.Controls.Add(Me.txtNomFiscal)
        Me.DadesCompte.Controls.Add(Me.TxtComentari)
        Me.DadesCompte.Controls.Add(Me.Label14)
        Me.DadesCompte.Controls.Add(Me.TxtMail)
        Me.DadesCompte.Controls.Add(Me.TxtFax)
        Me.DadesCompte.Controls.Add(Me.TxtMobil)
        Me.DadesCompte.Controls.Add(Me.TxtTelefon)
        Me.DadesCompte.Controls.Add(Me.Label13)
        Me.DadesCompte.Controls.Add(Me.Label12)
        Me.DadesCompte.Controls.Add(Me.Label11)
        Me.DadesCompte.Controls.Add(Me.Label7)
        Me.DadesCompte.Controls.Add(Me.Label6)
        Me.DadesCompte.Controls.Add(Me.CBFormaPagament)
        Me.DadesCompte.Controls.Add(Me.LCompteNom)
        Me.DadesCompte.Controls.Add(Me.Label4)
        Me.DadesCompte.Controls.Add(Me.LCompte)
        Me.DadesCompte.Controls.Add(Me.CbBanc)
        Me.DadesCompte.Controls.Add(Me.TxtPoblacio)
        Me.DadesCompte.Controls.Add(Me.TxtAdreca)
        Me.DadesCompte.Controls.Add(Me.Label10)
        Me.DadesCompte.Controls.Add(Me.Label9)
        Me.DadesCompte.Controls.Add(Me.Label8)
        Me.DadesCompte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DadesCompte.Location = New System.Drawing.Point(4, 25)
        Me.DadesCompte.Name = "DadesCompte"
        Me.DadesCompte.Padding = New System.Windows.Forms.Padding(3)
        Me.DadesCompte.Size = New System.Drawing.Size(820, 430)
        Me.DadesCompte.TabIndex = 1
        Me.DadesCompte.Text = "Dades del compte"
        Me.DadesCompte.UseVisualStyleBackColor = True
        '
        'txtSwift
        '
        Me.txtSwift.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSwift.Enabled = False
        Me.txtSwift.Location = New System.Drawing.Point(374, 203)
        Me.txtSwift.MaxLength = 11
        Me.txtSwift.Name = "txtSwift"
        Me.txtSwift.Size = New System.Drawing.Size(113, 20)
        Me.txtSwift.TabIndex = 7
        '
        'chkSplitIBAN
        '
        Me.chkSplitIBAN.AutoSize = True
        Me.chkSplitIBAN.Location = New System.Drawing.Point(550, 228)
        Me.chkSplitIBAN.Name = "chkSplitIBAN"
        Me.chkSplitIBAN.Size = New System.Drawing.Size(133, 17)
        Me.chkSplitIBAN.TabIndex = 9
        Me.chkSplitIBAN.Text = "Separar per blocs de 4"
        Me.chkSplitIBAN.UseVisualStyleBackColor = True
        '
        'txtIBAN
        '
        Me.txtIBAN.ColorFocus = System.Drawing.Color.Empty
        Me.txtIBAN.ForeColor = System.Drawing.Color.Black
        Me.txtIBAN.Location = New System.Drawing.Point(550, 202)
        Me.txtIBAN.MaxiLength = 34
        Me.txtIBAN.Name = "txtIBAN"
        Me.txtIBAN.setNumericDecimal = False
        Me.txtIBAN.setSenseSimbols = True
        Me.txtIBAN.Size = New System.Drawing.Size(243, 20)
        Me.txtIBAN.TabIndex = 8
        Me.txtIBAN.Text = "XX00 0000 0000 0000 0000 0000 0000 0000"
        '
        'BTGuardar
        '
        Me.BTGuardar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTGuardar.Image = My.Resources.Resources.Diskette
        Me.BTGuardar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTGuardar.Location = New System.Drawing.Point(663, 372)
        Me.BTGuardar.Name = "BTGuardar"
        Me.BTGuardar.Size = New System.Drawing.Size(130, 40)
        Me.BTGuardar.TabIndex = 20
        Me.BTGuardar.Text = "Guardar"
        Me.BTGuardar.UseVisualStyleBackColor = True
        Me.BTGuardar.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(314, 206)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(55, 13)
        Me.Label16.TabIndex = 39
        Me.Label16.Text = "Swift/BIC:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(90, 126)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 13)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "País:"
        '
        'cbPaís
        '
        Me.cbPaís.DataSource = Me.DsMySql1.Països
        Me.cbPaís.DisplayMember = "Nom"
        Me.cbPaís.FormattingEnabled = True
        Me.cbPaís.Location = New System.Drawing.Point(127, 120)
        Me.cbPaís.MaxLength = 150
        Me.cbPaís.Name = "cbPaís"
        Me.cbPaís.Size = New System.Drawing.Size(179, 21)
        Me.cbPaís.TabIndex = 13
        Me.cbPaís.ValueMember = "CodiPais"
        '
        'DsMySql1
        '
        Me.DsMySql1.DataSetName = "DSMySql"
        Me.DsMySql1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(60, 26)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(62, 13)
        Me.Label15.TabIndex = 25
        Me.Label15.Text = "Nom Fiscal:"
        '
        'txtNomFiscal
        '
        Me.txtNomFiscal.Location = New System.Drawing.Point(127, 26)
        Me.txtNomFiscal.MaxLength = 50
        Me.txtNomFiscal.Name = "txtNomFiscal"
        Me.txtNomFiscal.Size = New System.Drawing.Size(297, 20)
        Me.txtNomFiscal.TabIndex = 4
        '
        'TxtComentari
        '
        Me.TxtComentari.Location = New System.Drawing.Point(127, 271)
        Me.TxtComentari.MaxLength = 300
        Me.TxtComentari.Multiline = True
        Me.TxtComentari.Name = "TxtComentari"
        Me.TxtComentari.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.TxtComentari.Size = New System.Drawing.Size(666, 81)
        Me.TxtComentari.TabIndex = 10
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(65, 274)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(57, 13)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "Comentari:"
        '
        'TxtMail
        '
        Me.TxtMail.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.TxtMail.Location = New System.Drawing.Point(509, 119)
        Me.TxtMail.MaxLength = 80
        Me.TxtMail.Name = "TxtMail"
        Me.TxtMail.Size = New System.Drawing.Size(284, 20)
        Me.TxtMail.TabIndex = 17
        '
        'TxtFax
        '
        Me.TxtFax.Location = New System.Drawing.Point(509, 87)
        Me.TxtFax.MaxLength = 30
        Me.TxtFax.Name = "TxtFax"
        Me.TxtFax.Size = New System.Drawing.Size(284, 20)
        Me.TxtFax.TabIndex = 16
        '
        'TxtMobil
        '
        Me.TxtMobil.Location = New System.Drawing.Point(509, 55)
        Me.TxtMobil.MaxLength = 30
        Me.TxtMobil.Name = "TxtMobil"
        Me.TxtMobil.Size = New System.Drawing.Size(284, 20)
        Me.TxtMobil.TabIndex = 15
        '
        'TxtTelefon
        '
        Me.TxtTelefon.Location = New System.Drawing.Point(509, 23)
        Me.TxtTelefon.MaxLength = 30
        Me.TxtTelefon.Name = "TxtTelefon"
        Me.TxtTelefon.Size = New System.Drawing.Size(284, 20)
        Me.TxtTelefon.TabIndex = 14
        Me.TxtTelefon.Text = " "
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(466, 122)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(38, 13)
        Me.Label13.TabIndex = 17
        Me.Label13.Text = "E-mail:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(476, 90)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(27, 13)
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "Fax:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(468, 58)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 13)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "Mòbil:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(457, 26)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(46, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Telèfon:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(19, 174)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Forma de pagament:"
        '
        'CBFormaPagament
        '
        Me.CBFormaPagament.FormattingEnabled = True
        Me.CBFormaPagament.ItemHeight = 13
        Me.CBFormaPagament.Items.AddRange(New Object() {"Xec", "Transferència Andorra", "Transferència Estranger", "Efecte", "Altres"})
        Me.CBFormaPagament.Location = New System.Drawing.Point(127, 171)
        Me.CBFormaPagament.Name = "CBFormaPagament"
        Me.CBFormaPagament.Size = New System.Drawing.Size(179, 21)
        Me.CBFormaPagament.TabIndex = 5
        '
        'LCompteNom
        '
        Me.LCompteNom.AutoSize = True
        Me.LCompteNom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCompteNom.ForeColor = System.Drawing.Color.Red
        Me.LCompteNom.Location = New System.Drawing.Point(761, 26)
        Me.LCompteNom.Name = "LCompteNom"
        Me.LCompteNom.Size = New System.Drawing.Size(32, 13)
        Me.LCompteNom.TabIndex = 11
        Me.LCompteNom.Text = "Nom"
        Me.LCompteNom.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(509, 206)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "IBAN:"
        '
        'LCompte
        '
        Me.LCompte.AutoSize = True
        Me.LCompte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCompte.ForeColor = System.Drawing.Color.Red
        Me.LCompte.Location = New System.Drawing.Point(691, 26)
        Me.LCompte.Name = "LCompte"
        Me.LCompte.Size = New System.Drawing.Size(49, 13)
        Me.LCompte.TabIndex = 8
        Me.LCompte.Text = "Compte"
        Me.LCompte.Visible = False
        '
        'CbBanc
        '
        Me.CbBanc.DataSource = Me.DsMySql1.Bancs
        Me.CbBanc.DisplayMember = "NomBanc"
        Me.CbBanc.FormattingEnabled = True
        Me.CbBanc.Location = New System.Drawing.Point(127, 203)
        Me.CbBanc.MaxLength = 150
        Me.CbBanc.Name = "CbBanc"
        Me.CbBanc.Size = New System.Drawing.Size(179, 21)
        Me.CbBanc.TabIndex = 6
        Me.CbBanc.ValueMember = "CodiBanc"
        '
        'TxtPoblacio
        '
        Me.TxtPoblacio.G2FiltraTecla = False
        Me.TxtPoblacio.G2Numeric = False
        Me.TxtPoblacio.G2NumeroDecimals = -1
        Me.TxtPoblacio.Location = New System.Drawing.Point(127, 90)
        Me.TxtPoblacio.MaxLength = 150
        Me.TxtPoblacio.Name = "TxtPoblacio"
        Me.TxtPoblacio.Size = New System.Drawing.Size(298, 20)
        Me.TxtPoblacio.TabIndex = 12
        '
        'TxtAdreca
        '
        Me.TxtAdreca.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAdreca.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtAdreca.G2FiltraTecla = False
        Me.TxtAdreca.G2Numeric = False
        Me.TxtAdreca.G2NumeroDecimals = -1
        Me.TxtAdreca.Location = New System.Drawing.Point(127, 57)
        Me.TxtAdreca.MaxLength = 150
        Me.TxtAdreca.Multiline = True
        Me.TxtAdreca.Name = "TxtAdreca"
        Me.TxtAdreca.Size = New System.Drawing.Size(297, 19)
        Me.TxtAdreca.TabIndex = 11
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(86, 206)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Banc:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(70, 94)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 13)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Població:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(76, 60)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Adreça:"
        '
        'lNRT
        '
        Me.lNRT.AutoSize = True
        Me.lNRT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lNRT.Location = New System.Drawing.Point(584, 91)
        Me.lNRT.Name = "lNRT"
        Me.lNRT.Size = New System.Drawing.Size(33, 13)
        Me.lNRT.TabIndex = 40
        Me.lNRT.Text = "NRT:"
        '
        'TxtNRT
        '
        Me.TxtNRT.BackColor = System.Drawing.SystemColors.Window
        Me.TxtNRT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNRT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtNRT.G2FiltraTecla = False
        Me.TxtNRT.G2Numeric = False
        Me.TxtNRT.G2NumeroDecimals = -1
        Me.TxtNRT.Location = New System.Drawing.Point(623, 87)
        Me.TxtNRT.MaxLength = 15
        Me.TxtNRT.Name = "TxtNRT"
        Me.TxtNRT.Size = New System.Drawing.Size(133, 22)
        Me.TxtNRT.TabIndex = 3
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(128, 70)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(127, 22)
        Me.ToolStripMenuItem1.Text = "Copia"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(127, 22)
        Me.ToolStripMenuItem2.Text = "Enganxa"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(127, 22)
        Me.ToolStripMenuItem3.Text = "Suprimeix"
        '
        'BtAjuda
        '
        Me.BtAjuda.Image = My.Resources.Resources.Interrogant_NET_2
        Me.BtAjuda.Location = New System.Drawing.Point(553, 85)
        Me.BtAjuda.Name = "BtAjuda"
        Me.BtAjuda.Size = New System.Drawing.Size(25, 25)
        Me.BtAjuda.TabIndex = 3
        Me.BtAjuda.UseVisualStyleBackColor = True
        '
        'TxtNumCompte
        '
        Me.TxtNumCompte.BackColor = System.Drawing.Color.White
        Me.TxtNumCompte.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtNumCompte.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNumCompte.Location = New System.Drawing.Point(88, 59)
        Me.TxtNumCompte.MaxiLength = 8
        Me.TxtNumCompte.Name = "TxtNumCompte"
        Me.TxtNumCompte.setNumericDecimal = True
        Me.TxtNumCompte.setSenseSimbols = False
        Me.TxtNumCompte.Size = New System.Drawing.Size(91, 22)
        Me.TxtNumCompte.TabIndex = 1
        '
        'TxtDesignacio
        '
        Me.TxtDesignacio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDesignacio.G2FiltraTecla = False
        Me.TxtDesignacio.G2Numeric = False
        Me.TxtDesignacio.G2NumeroDecimals = -1
        Me.TxtDesignacio.Location = New System.Drawing.Point(88, 87)
        Me.TxtDesignacio.MaxLength = 50
        Me.TxtDesignacio.Name = "TxtDesignacio"
        Me.TxtDesignacio.Size = New System.Drawing.Size(459, 22)
        Me.TxtDesignacio.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(22, 92)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Descripció:"
        '
        'Multimoneda
        '
        Me.Multimoneda.AutoSize = True
        Me.Multimoneda.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Multimoneda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Multimoneda.Location = New System.Drawing.Point(623, 46)
        Me.Multimoneda.Name = "Multimoneda"
        Me.Multimoneda.Size = New System.Drawing.Size(60, 31)
        Me.Multimoneda.TabIndex = 5
        Me.Multimoneda.Text = "Multidivisa"
        Me.Multimoneda.UseVisualStyleBackColor = True
        Me.Multimoneda.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Filtrar un compte"
        '
        'OpcionsRato
        '
        Me.OpcionsRato.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BorrarCompteRato})
        Me.OpcionsRato.Name = "OpcionsRato"
        Me.OpcionsRato.Size = New System.Drawing.Size(163, 26)
        '
        'BorrarCompteRato
        '
        Me.BorrarCompteRato.Image = My.Resources.Resources.Paperera
        Me.BorrarCompteRato.Name = "BorrarCompteRato"
        Me.BorrarCompteRato.Size = New System.Drawing.Size(162, 22)
        Me.BorrarCompteRato.Text = "Borrar el compte"
        '
        'BarraPro
        '
        Me.BarraPro.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BarraPro.Location = New System.Drawing.Point(0, 603)
        Me.BarraPro.Name = "BarraPro"
        Me.BarraPro.Size = New System.Drawing.Size(171, 17)
        Me.BarraPro.Step = 1
        Me.BarraPro.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.BarraPro.TabIndex = 34
        '
        'btnMiniGuardar
        '
        Me.btnMiniGuardar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMiniGuardar.Image = My.Resources.Resources.Diskette
        Me.btnMiniGuardar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMiniGuardar.Location = New System.Drawing.Point(780, 85)
        Me.btnMiniGuardar.Name = "btnMiniGuardar"
        Me.btnMiniGuardar.Size = New System.Drawing.Size(25, 25)
        Me.btnMiniGuardar.TabIndex = 44
        Me.btnMiniGuardar.UseVisualStyleBackColor = True
        '
        'PlaComptes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(852, 624)
        Me.Controls.Add(Me.btnMiniGuardar)
        Me.Controls.Add(Me.BarraPro)
        Me.Controls.Add(Me.lNRT)
        Me.Controls.Add(Me.TBEines)
        Me.Controls.Add(Me.BtAjuda)
        Me.Controls.Add(Me.Opcions)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Multimoneda)
        Me.Controls.Add(Me.TxtNRT)
        Me.Controls.Add(Me.TxtDesignacio)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtNumCompte)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "PlaComptes"
        Me.Text = "Pla De Comptes"
        Me.TBEines.ResumeLayout(False)
        Me.TBEines.PerformLayout()
        Me.Opcions.ResumeLayout(False)
        Me.DadesPrincipals.ResumeLayout(False)
        Me.DadesPrincipals.PerformLayout()
        CType(Me.TrComptes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.DadesCompte.ResumeLayout(False)
        Me.DadesCompte.PerformLayout()
        CType(Me.DsMySql1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.OpcionsRato.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
