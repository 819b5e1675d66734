<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MantenimentExercicis
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MantenimentExercicis))
        Me.DataFinal = New System.Windows.Forms.DateTimePicker()
        Me.DataInici = New System.Windows.Forms.DateTimePicker()
        Me.TxtNomExercici = New ControlsNetHermes.G2MaskedTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DGVExercicis = New System.Windows.Forms.DataGridView()
        Me.NomExerciciColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdExerciciDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdEmpresaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataIniciDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataFinalDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EstatExerciciDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipusDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DsGralExercicis = New DataSetGeneral.DatasetGral()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TBTNou = New System.Windows.Forms.ToolStripButton()
        Me.TBTGuardar = New System.Windows.Forms.ToolStripButton()
        Me.TbTBorrar = New System.Windows.Forms.ToolStripButton()
        Me.TBTAjudaRef = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.LProces = New System.Windows.Forms.Label()
        Me.LAjuda = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TxtDescCompteResultat = New ControlsNetHermes.G2MaskedTextBox()
        Me.lcr = New System.Windows.Forms.Label()
        Me.TxtCompteResultat = New ControlsNetHermes.G2MaskedTextBox()
        Me.sfDialog = New System.Windows.Forms.SaveFileDialog()
        Me.lEstat = New System.Windows.Forms.Label()
        Me.BTAjudaCompte = New System.Windows.Forms.Button()
        Me.PRellotge = New System.Windows.Forms.PictureBox()
        Me.BTGuardaNouExercici = New System.Windows.Forms.Button()
        Me.bIniciar = New System.Windows.Forms.Button()
        Me.lAjuda2 = New System.Windows.Forms.Label()
        CType(Me.DGVExercicis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsGralExercicis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.PRellotge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataFinal
        '
        Me.DataFinal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DataFinal.Location = New System.Drawing.Point(304, 121)
        Me.DataFinal.Name = "DataFinal"
        Me.DataFinal.Size = New System.Drawing.Size(85, 20)
        Me.DataFinal.TabIndex = 3
        '
        'DataInici
        '
        Me.DataInici.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DataInici.Location = New System.Drawing.Point(180, 121)
        Me.DataInici.Name = "DataInici"
        Me.DataInici.Size = New System.Drawing.Size(86, 20)
        Me.DataInici.TabIndex = 2
        '
        'TxtNomExercici
        '
        Me.TxtNomExercici.ColorFocus = System.Drawing.Color.Empty
        Me.TxtNomExercici.Location = New System.Drawing.Point(58, 124)
        Me.TxtNomExercici.MaxiLength = 10
        Me.TxtNomExercici.Name = "TxtNomExercici"
        Me.TxtNomExercici.setNumericDecimal = False
        Me.TxtNomExercici.setSenseSimbols = False
        Me.TxtNomExercici.Size = New System.Drawing.Size(100, 20)
        Me.TxtNomExercici.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(55, 102)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Nom de l'exercici"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(175, 102)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Data inicial"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(301, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Data final"
        '
        'DGVExercicis
        '
        Me.DGVExercicis.AllowUserToAddRows = False
        Me.DGVExercicis.AutoGenerateColumns = False
        Me.DGVExercicis.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVExercicis.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.DGVExercicis.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVExercicis.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NomExerciciColumn, Me.IdExerciciDataGridViewTextBoxColumn, Me.IdEmpresaDataGridViewTextBoxColumn, Me.DataIniciDataGridViewTextBoxColumn, Me.DataFinalDataGridViewTextBoxColumn, Me.EstatExerciciDataGridViewTextBoxColumn, Me.TipusDataGridViewTextBoxColumn})
        Me.DGVExercicis.DataMember = "Exercicis"
        Me.DGVExercicis.DataSource = Me.DsGralExercicis
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVExercicis.DefaultCellStyle = DataGridViewCellStyle18
        Me.DGVExercicis.Location = New System.Drawing.Point(15, 159)
        Me.DGVExercicis.Name = "DGVExercicis"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVExercicis.RowHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.DGVExercicis.Size = New System.Drawing.Size(540, 136)
        Me.DGVExercicis.TabIndex = 15
        '
        'NomExerciciColumn
        '
        Me.NomExerciciColumn.DataPropertyName = "NomExercici"
        Me.NomExerciciColumn.HeaderText = "Exercicis"
        Me.NomExerciciColumn.MaxInputLength = 10
        Me.NomExerciciColumn.Name = "NomExerciciColumn"
        Me.NomExerciciColumn.ReadOnly = True
        '
        'IdExerciciDataGridViewTextBoxColumn
        '
        Me.IdExerciciDataGridViewTextBoxColumn.DataPropertyName = "IdExercici"
        Me.IdExerciciDataGridViewTextBoxColumn.HeaderText = "IdExercici"
        Me.IdExerciciDataGridViewTextBoxColumn.Name = "IdExerciciDataGridViewTextBoxColumn"
        Me.IdExerciciDataGridViewTextBoxColumn.Visible = False
        '
        'IdEmpresaDataGridViewTextBoxColumn
        '
        Me.IdEmpresaDataGridViewTextBoxColumn.DataPropertyName = "IdEmpresa"
        Me.IdEmpresaDataGridViewTextBoxColumn.HeaderText = "IdEmpresa"
        Me.IdEmpresaDataGridViewTextBoxColumn.Name = "IdEmpresaDataGridViewTextBoxColumn"
        Me.IdEmpresaDataGridViewTextBoxColumn.Visible = False
        '
        'DataIniciDataGridViewTextBoxColumn
        '
        Me.DataIniciDataGridViewTextBoxColumn.DataPropertyName = "DataInici"
        Me.DataIniciDataGridViewTextBoxColumn.HeaderText = "Data Inicial"
        Me.DataIniciDataGridViewTextBoxColumn.Name = "DataIniciDataGridViewTextBoxColumn"
        Me.DataIniciDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DataFinalDataGridViewTextBoxColumn
        '
        Me.DataFinalDataGridViewTextBoxColumn.DataPropertyName = "DataFinal"
        Me.DataFinalDataGridViewTextBoxColumn.HeaderText = "Data Final"
        Me.DataFinalDataGridViewTextBoxColumn.Name = "DataFinalDataGridViewTextBoxColumn"
        Me.DataFinalDataGridViewTextBoxColumn.ReadOnly = True
        '
        'EstatExerciciDataGridViewTextBoxColumn
        '
        Me.EstatExerciciDataGridViewTextBoxColumn.DataPropertyName = "EstatExercici"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.EstatExerciciDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle20
        Me.EstatExerciciDataGridViewTextBoxColumn.HeaderText = "Estat Exercici"
        Me.EstatExerciciDataGridViewTextBoxColumn.Name = "EstatExerciciDataGridViewTextBoxColumn"
        Me.EstatExerciciDataGridViewTextBoxColumn.ReadOnly = True
        '
        'TipusDataGridViewTextBoxColumn
        '
        Me.TipusDataGridViewTextBoxColumn.DataPropertyName = "Tipus"
        Me.TipusDataGridViewTextBoxColumn.HeaderText = "Tipus"
        Me.TipusDataGridViewTextBoxColumn.Name = "TipusDataGridViewTextBoxColumn"
        Me.TipusDataGridViewTextBoxColumn.Visible = False
        '
        'DsGralExercicis
        '
        Me.DsGralExercicis.DataSetName = "DatasetGral"
        Me.DsGralExercicis.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TBTNou, Me.TBTGuardar, Me.TbTBorrar, Me.TBTAjudaRef, Me.ToolStripButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(564, 25)
        Me.ToolStrip1.TabIndex = 8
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
        Me.TBTNou.ToolTipText = "Nou exercici"
        '
        'TBTGuardar
        '
        Me.TBTGuardar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTGuardar.Image = My.Resources.Resources.Diskette
        Me.TBTGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTGuardar.Name = "TBTGuardar"
        Me.TBTGuardar.Size = New System.Drawing.Size(23, 22)
        Me.TBTGuardar.Text = "Guardar"
        Me.TBTGuardar.ToolTipText = "Guardar exercici"
        '
        'TbTBorrar
        '
        Me.TbTBorrar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TbTBorrar.Image = My.Resources.Resources.Paperera
        Me.TbTBorrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TbTBorrar.Name = "TbTBorrar"
        Me.TbTBorrar.Size = New System.Drawing.Size(23, 22)
        Me.TbTBorrar.Text = "ToolStripButton3"
        Me.TbTBorrar.ToolTipText = "Eliminar exercici"
        '
        'TBTAjudaRef
        '
        Me.TBTAjudaRef.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTAjudaRef.Image = My.Resources.Resources.Interrogant2_32x32
        Me.TBTAjudaRef.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTAjudaRef.Name = "TBTAjudaRef"
        Me.TBTAjudaRef.Size = New System.Drawing.Size(23, 22)
        Me.TBTAjudaRef.Text = "ToolStripButton4"
        Me.TBTAjudaRef.ToolTipText = "Ajuda exercicis"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "Canvia nom estat"
        '
        'LProces
        '
        Me.LProces.AutoSize = True
        Me.LProces.Location = New System.Drawing.Point(22, 428)
        Me.LProces.Name = "LProces"
        Me.LProces.Size = New System.Drawing.Size(157, 13)
        Me.LProces.TabIndex = 10
        Me.LProces.Text = "                                                  "
        '
        'LAjuda
        '
        Me.LAjuda.AutoSize = True
        Me.LAjuda.BackColor = System.Drawing.SystemColors.Control
        Me.LAjuda.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LAjuda.Location = New System.Drawing.Point(12, 31)
        Me.LAjuda.Name = "LAjuda"
        Me.LAjuda.Size = New System.Drawing.Size(148, 16)
        Me.LAjuda.TabIndex = 12
        Me.LAjuda.Text = "Ajuda                         "
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "NomExercici"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nom Exercici"
        Me.DataGridViewTextBoxColumn1.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 165
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "IdExercici"
        Me.DataGridViewTextBoxColumn2.HeaderText = "IdExercici"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "IdEmpresa"
        Me.DataGridViewTextBoxColumn3.HeaderText = "IdEmpresa"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "DataInici"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Data Inicial"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 164
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "DataFinal"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Data Final"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 165
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "EstatExercici"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Estat Exercici"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Tipus"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Tipus"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'TxtDescCompteResultat
        '
        Me.TxtDescCompteResultat.ColorFocus = System.Drawing.Color.Empty
        Me.TxtDescCompteResultat.Location = New System.Drawing.Point(164, 308)
        Me.TxtDescCompteResultat.MaxiLength = 50
        Me.TxtDescCompteResultat.Name = "TxtDescCompteResultat"
        Me.TxtDescCompteResultat.setNumericDecimal = False
        Me.TxtDescCompteResultat.setSenseSimbols = False
        Me.TxtDescCompteResultat.Size = New System.Drawing.Size(225, 20)
        Me.TxtDescCompteResultat.TabIndex = 5
        Me.TxtDescCompteResultat.Visible = False
        '
        'lcr
        '
        Me.lcr.AutoSize = True
        Me.lcr.Location = New System.Drawing.Point(13, 311)
        Me.lcr.Name = "lcr"
        Me.lcr.Size = New System.Drawing.Size(80, 13)
        Me.lcr.TabIndex = 18
        Me.lcr.Text = "Compte resultat"
        Me.lcr.Visible = False
        '
        'TxtCompteResultat
        '
        Me.TxtCompteResultat.ColorFocus = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtCompteResultat.Location = New System.Drawing.Point(95, 308)
        Me.TxtCompteResultat.MaxiLength = 8
        Me.TxtCompteResultat.Name = "TxtCompteResultat"
        Me.TxtCompteResultat.setNumericDecimal = True
        Me.TxtCompteResultat.setSenseSimbols = False
        Me.TxtCompteResultat.Size = New System.Drawing.Size(64, 20)
        Me.TxtCompteResultat.TabIndex = 4
        Me.TxtCompteResultat.Visible = False
        '
        'lEstat
        '
        Me.lEstat.AutoSize = True
        Me.lEstat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lEstat.ForeColor = System.Drawing.Color.Green
        Me.lEstat.Location = New System.Drawing.Point(447, 31)
        Me.lEstat.Name = "lEstat"
        Me.lEstat.Size = New System.Drawing.Size(105, 16)
        Me.lEstat.TabIndex = 19
        Me.lEstat.Text = "Exercici Obert"
        Me.lEstat.Visible = False
        '
        'BTAjudaCompte
        '
        Me.BTAjudaCompte.Image = My.Resources.Resources.Interrogant_NET_2
        Me.BTAjudaCompte.Location = New System.Drawing.Point(392, 307)
        Me.BTAjudaCompte.Name = "BTAjudaCompte"
        Me.BTAjudaCompte.Size = New System.Drawing.Size(20, 23)
        Me.BTAjudaCompte.TabIndex = 6
        Me.BTAjudaCompte.UseVisualStyleBackColor = True
        Me.BTAjudaCompte.Visible = False
        '
        'PRellotge
        '
        Me.PRellotge.Image = My.Resources.Resources.Hglass
        Me.PRellotge.Location = New System.Drawing.Point(411, 87)
        Me.PRellotge.Name = "PRellotge"
        Me.PRellotge.Size = New System.Drawing.Size(69, 57)
        Me.PRellotge.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PRellotge.TabIndex = 9
        Me.PRellotge.TabStop = False
        '
        'BTGuardaNouExercici
        '
        Me.BTGuardaNouExercici.Image = My.Resources.Resources.Diskette
        Me.BTGuardaNouExercici.Location = New System.Drawing.Point(506, 118)
        Me.BTGuardaNouExercici.Name = "BTGuardaNouExercici"
        Me.BTGuardaNouExercici.Size = New System.Drawing.Size(49, 23)
        Me.BTGuardaNouExercici.TabIndex = 7
        Me.BTGuardaNouExercici.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTGuardaNouExercici.UseVisualStyleBackColor = True
        '
        'bIniciar
        '
        Me.bIniciar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bIniciar.Image = CType(resources.GetObject("bIniciar.Image"), System.Drawing.Image)
        Me.bIniciar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bIniciar.Location = New System.Drawing.Point(417, 308)
        Me.bIniciar.Name = "bIniciar"
        Me.bIniciar.Size = New System.Drawing.Size(136, 23)
        Me.bIniciar.TabIndex = 20
        Me.bIniciar.Text = "Iniciar Tancament"
        Me.bIniciar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bIniciar.UseVisualStyleBackColor = True
        '
        'lAjuda2
        '
        Me.lAjuda2.AutoSize = True
        Me.lAjuda2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lAjuda2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lAjuda2.Location = New System.Drawing.Point(13, 59)
        Me.lAjuda2.Name = "lAjuda2"
        Me.lAjuda2.Size = New System.Drawing.Size(487, 15)
        Me.lAjuda2.TabIndex = 21
        Me.lAjuda2.Text = "Exercici següent. Crea un nou exercici o selecciona un existent de la llista."
        Me.lAjuda2.Visible = False
        '
        'MantenimentExercicis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(564, 347)
        Me.Controls.Add(Me.lAjuda2)
        Me.Controls.Add(Me.bIniciar)
        Me.Controls.Add(Me.lEstat)
        Me.Controls.Add(Me.BTAjudaCompte)
        Me.Controls.Add(Me.TxtDescCompteResultat)
        Me.Controls.Add(Me.lcr)
        Me.Controls.Add(Me.TxtCompteResultat)
        Me.Controls.Add(Me.LAjuda)
        Me.Controls.Add(Me.LProces)
        Me.Controls.Add(Me.PRellotge)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.DGVExercicis)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtNomExercici)
        Me.Controls.Add(Me.DataInici)
        Me.Controls.Add(Me.DataFinal)
        Me.Controls.Add(Me.BTGuardaNouExercici)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "MantenimentExercicis"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Manteniment Exercicis"
        CType(Me.DGVExercicis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsGralExercicis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.PRellotge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BTGuardaNouExercici As System.Windows.Forms.Button
    Friend WithEvents DataFinal As System.Windows.Forms.DateTimePicker
    Friend WithEvents DataInici As System.Windows.Forms.DateTimePicker
    Friend WithEvents TxtNomExercici As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DGVExercicis As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents DsGralExercicis As DataSetGeneral.DatasetGral
    Friend WithEvents TBTNou As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBTGuardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents TbTBorrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBTAjudaRef As System.Windows.Forms.ToolStripButton
    Friend WithEvents PRellotge As System.Windows.Forms.PictureBox
    Friend WithEvents LProces As System.Windows.Forms.Label
    Friend WithEvents LAjuda As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BTAjudaCompte As System.Windows.Forms.Button
    Friend WithEvents TxtDescCompteResultat As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents lcr As System.Windows.Forms.Label
    Friend WithEvents TxtCompteResultat As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents sfDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents lEstat As System.Windows.Forms.Label
    Friend WithEvents NomExerciciColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdExerciciDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdEmpresaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataIniciDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataFinalDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EstatExerciciDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipusDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bIniciar As System.Windows.Forms.Button
    Friend WithEvents lAjuda2 As System.Windows.Forms.Label
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
End Class
