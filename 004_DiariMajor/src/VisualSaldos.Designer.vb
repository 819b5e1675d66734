<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VisualSaldos
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar utilizando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VisualSaldos))
        Me.TxtCompte = New ControlsNetHermes.G2MaskedTextBox()
        Me.TxtDescCompte = New ControlsNetHermes.G2MaskedTextBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TBTNou = New System.Windows.Forms.ToolStripButton()
        Me.TBTVisualitzacio = New System.Windows.Forms.ToolStripButton()
        Me.TBTImpresio = New System.Windows.Forms.ToolStripButton()
        Me.TbtExportar = New System.Windows.Forms.ToolStripButton()
        Me.BtRefAjuda = New System.Windows.Forms.ToolStripButton()
        Me.TBTCalculadora = New System.Windows.Forms.ToolStripButton()
        Me.GBCompte = New System.Windows.Forms.GroupBox()
        Me.BtAjuda = New System.Windows.Forms.Button()
        Me.CalculManager = New Infragistics.Win.UltraWinCalcManager.UltraCalcManager(Me.components)
        Me.UgVisor = New System.Windows.Forms.DataGridView()
        Me.MesDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TDebit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TCredit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaldoTD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Saldo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MonedaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdEmpresaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CompteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CanviDivisaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DsGral = New DsDades()
        Me.BtExportar = New System.Windows.Forms.Button()
        Me.BtImprimir = New System.Windows.Forms.Button()
        Me.BtVisualitzar = New System.Windows.Forms.Button()
        Me.DsGralBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TXTTotalConsolidat = New System.Windows.Forms.TextBox()
        Me.BTExtractes = New System.Windows.Forms.Button()
        Me.PrintDialog = New System.Windows.Forms.PrintDialog()
        Me.DsGeneral = New DsDades()
        Me.ToolStrip1.SuspendLayout()
        Me.GBCompte.SuspendLayout()
        CType(Me.CalculManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UgVisor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsGral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsGralBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsGeneral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtCompte
        '
        Me.TxtCompte.ColorFocus = System.Drawing.Color.PaleGoldenrod
        Me.TxtCompte.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCompte.Location = New System.Drawing.Point(16, 22)
        Me.TxtCompte.MaxiLength = 8
        Me.TxtCompte.Name = "TxtCompte"
        Me.TxtCompte.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtCompte.setNumericDecimal = True
        Me.TxtCompte.setSenseSimbols = False
        Me.TxtCompte.Size = New System.Drawing.Size(80, 21)
        Me.TxtCompte.TabIndex = 0
        '
        'TxtDescCompte
        '
        Me.TxtDescCompte.ColorFocus = System.Drawing.Color.PaleGoldenrod
        Me.TxtDescCompte.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescCompte.Location = New System.Drawing.Point(101, 22)
        Me.TxtDescCompte.MaxiLength = 50
        Me.TxtDescCompte.Name = "TxtDescCompte"
        Me.TxtDescCompte.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtDescCompte.setNumericDecimal = False
        Me.TxtDescCompte.setSenseSimbols = False
        Me.TxtDescCompte.Size = New System.Drawing.Size(425, 21)
        Me.TxtDescCompte.TabIndex = 1
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TBTNou, Me.TBTVisualitzacio, Me.TBTImpresio, Me.TbtExportar, Me.BtRefAjuda, Me.TBTCalculadora})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(739, 25)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TBTNou
        '
        Me.TBTNou.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTNou.Image = My.Resources.Resources.Nou
        Me.TBTNou.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTNou.Name = "TBTNou"
        Me.TBTNou.Size = New System.Drawing.Size(23, 22)
        Me.TBTNou.ToolTipText = "Netejar formulari"
        '
        'TBTVisualitzacio
        '
        Me.TBTVisualitzacio.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTVisualitzacio.Image = My.Resources.Resources.Lupa2
        Me.TBTVisualitzacio.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTVisualitzacio.Name = "TBTVisualitzacio"
        Me.TBTVisualitzacio.Size = New System.Drawing.Size(23, 22)
        Me.TBTVisualitzacio.ToolTipText = "Visualitzar saldo"
        '
        'TBTImpresio
        '
        Me.TBTImpresio.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTImpresio.Image = My.Resources.Resources.Impressora
        Me.TBTImpresio.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTImpresio.Name = "TBTImpresio"
        Me.TBTImpresio.Size = New System.Drawing.Size(23, 22)
        Me.TBTImpresio.ToolTipText = "Imprimir saldo"
        '
        'TbtExportar
        '
        Me.TbtExportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TbtExportar.Image = My.Resources.Resources.exp_16
        Me.TbtExportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TbtExportar.Name = "TbtExportar"
        Me.TbtExportar.Size = New System.Drawing.Size(23, 22)
        Me.TbtExportar.Text = "ToolStripButton1"
        Me.TbtExportar.ToolTipText = "Exportar saldo"
        '
        'BtRefAjuda
        '
        Me.BtRefAjuda.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtRefAjuda.Image = My.Resources.Resources.Interrogant2_32x32
        Me.BtRefAjuda.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtRefAjuda.Name = "BtRefAjuda"
        Me.BtRefAjuda.Size = New System.Drawing.Size(23, 22)
        Me.BtRefAjuda.Text = "ToolStripButton1"
        Me.BtRefAjuda.ToolTipText = "Ajuda visualització saldos"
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
        'GBCompte
        '
        Me.GBCompte.Controls.Add(Me.BtAjuda)
        Me.GBCompte.Controls.Add(Me.TxtCompte)
        Me.GBCompte.Controls.Add(Me.TxtDescCompte)
        Me.GBCompte.Location = New System.Drawing.Point(12, 28)
        Me.GBCompte.Name = "GBCompte"
        Me.GBCompte.Size = New System.Drawing.Size(564, 57)
        Me.GBCompte.TabIndex = 3
        Me.GBCompte.TabStop = False
        Me.GBCompte.Text = "Compte"
        '
        'BtAjuda
        '
        Me.BtAjuda.Image = My.Resources.Resources.Interrogant_NET_2
        Me.BtAjuda.Location = New System.Drawing.Point(532, 22)
        Me.BtAjuda.Name = "BtAjuda"
        Me.BtAjuda.Size = New System.Drawing.Size(20, 20)
        Me.BtAjuda.TabIndex = 2
        Me.BtAjuda.UseVisualStyleBackColor = True
        '
        'CalculManager
        '
        Me.CalculManager.ContainingControl = Me
        '
        'UgVisor
        '
        Me.UgVisor.AllowUserToAddRows = False
        Me.UgVisor.AllowUserToDeleteRows = False
        Me.UgVisor.AutoGenerateColumns = False
        Me.UgVisor.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.UgVisor.BackgroundColor = System.Drawing.SystemColors.ActiveBorder
        Me.UgVisor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.UgVisor.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MesDataGridViewTextBoxColumn, Me.TDebit, Me.TCredit, Me.SaldoTD, Me.Saldo, Me.MonedaDataGridViewTextBoxColumn, Me.IdEmpresaDataGridViewTextBoxColumn, Me.CompteDataGridViewTextBoxColumn, Me.CanviDivisaDataGridViewTextBoxColumn})
        Me.UgVisor.DataMember = "TotalCompteSaldoMes"
        Me.UgVisor.DataSource = Me.DsGral
        Me.UgVisor.Location = New System.Drawing.Point(12, 91)
        Me.UgVisor.Name = "UgVisor"
        Me.UgVisor.ReadOnly = True
        Me.UgVisor.Size = New System.Drawing.Size(715, 438)
        Me.UgVisor.TabIndex = 34
        Me.CalculManager.SetUseInCalcManager(Me.UgVisor, True)
        '
        'MesDataGridViewTextBoxColumn
        '
        Me.MesDataGridViewTextBoxColumn.DataPropertyName = "Mes"
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MesDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.MesDataGridViewTextBoxColumn.HeaderText = "Mes"
        Me.MesDataGridViewTextBoxColumn.Name = "MesDataGridViewTextBoxColumn"
        Me.MesDataGridViewTextBoxColumn.ReadOnly = True
        Me.MesDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'TDebit
        '
        Me.TDebit.DataPropertyName = "TDebit"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.TDebit.DefaultCellStyle = DataGridViewCellStyle2
        Me.TDebit.HeaderText = "Dèbit"
        Me.TDebit.Name = "TDebit"
        Me.TDebit.ReadOnly = True
        Me.TDebit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'TCredit
        '
        Me.TCredit.DataPropertyName = "TCredit"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.TCredit.DefaultCellStyle = DataGridViewCellStyle3
        Me.TCredit.HeaderText = "Crèdit"
        Me.TCredit.Name = "TCredit"
        Me.TCredit.ReadOnly = True
        Me.TCredit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'SaldoTD
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.SaldoTD.DefaultCellStyle = DataGridViewCellStyle4
        Me.SaldoTD.HeaderText = "Saldo"
        Me.SaldoTD.Name = "SaldoTD"
        Me.SaldoTD.ReadOnly = True
        Me.SaldoTD.Visible = False
        '
        'Saldo
        '
        Me.Saldo.DataPropertyName = "Saldo"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.Saldo.DefaultCellStyle = DataGridViewCellStyle5
        Me.Saldo.HeaderText = "Cúmul"
        Me.Saldo.Name = "Saldo"
        Me.Saldo.ReadOnly = True
        Me.Saldo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'MonedaDataGridViewTextBoxColumn
        '
        Me.MonedaDataGridViewTextBoxColumn.DataPropertyName = "Moneda"
        Me.MonedaDataGridViewTextBoxColumn.HeaderText = "Moneda"
        Me.MonedaDataGridViewTextBoxColumn.Name = "MonedaDataGridViewTextBoxColumn"
        Me.MonedaDataGridViewTextBoxColumn.ReadOnly = True
        Me.MonedaDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.MonedaDataGridViewTextBoxColumn.Visible = False
        '
        'IdEmpresaDataGridViewTextBoxColumn
        '
        Me.IdEmpresaDataGridViewTextBoxColumn.DataPropertyName = "IdEmpresa"
        Me.IdEmpresaDataGridViewTextBoxColumn.HeaderText = "IdEmpresa"
        Me.IdEmpresaDataGridViewTextBoxColumn.Name = "IdEmpresaDataGridViewTextBoxColumn"
        Me.IdEmpresaDataGridViewTextBoxColumn.ReadOnly = True
        Me.IdEmpresaDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.IdEmpresaDataGridViewTextBoxColumn.Visible = False
        '
        'CompteDataGridViewTextBoxColumn
        '
        Me.CompteDataGridViewTextBoxColumn.DataPropertyName = "Compte"
        Me.CompteDataGridViewTextBoxColumn.HeaderText = "Compte"
        Me.CompteDataGridViewTextBoxColumn.Name = "CompteDataGridViewTextBoxColumn"
        Me.CompteDataGridViewTextBoxColumn.ReadOnly = True
        Me.CompteDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.CompteDataGridViewTextBoxColumn.Visible = False
        '
        'CanviDivisaDataGridViewTextBoxColumn
        '
        Me.CanviDivisaDataGridViewTextBoxColumn.DataPropertyName = "CanviDivisa"
        Me.CanviDivisaDataGridViewTextBoxColumn.HeaderText = "CanviDivisa"
        Me.CanviDivisaDataGridViewTextBoxColumn.Name = "CanviDivisaDataGridViewTextBoxColumn"
        Me.CanviDivisaDataGridViewTextBoxColumn.ReadOnly = True
        Me.CanviDivisaDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.CanviDivisaDataGridViewTextBoxColumn.Visible = False
        '
        'DsGral
        '
        Me.DsGral.DataSetName = "DsDades"
        Me.DsGral.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BtExportar
        '
        Me.BtExportar.Image = My.Resources.Resources.exp_16
        Me.BtExportar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtExportar.Location = New System.Drawing.Point(544, 536)
        Me.BtExportar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtExportar.Name = "BtExportar"
        Me.BtExportar.Size = New System.Drawing.Size(88, 26)
        Me.BtExportar.TabIndex = 33
        Me.BtExportar.Text = "&Exportar"
        Me.BtExportar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtExportar.UseVisualStyleBackColor = True
        '
        'BtImprimir
        '
        Me.BtImprimir.Image = My.Resources.Resources.Impressora
        Me.BtImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtImprimir.Location = New System.Drawing.Point(448, 536)
        Me.BtImprimir.Margin = New System.Windows.Forms.Padding(4)
        Me.BtImprimir.Name = "BtImprimir"
        Me.BtImprimir.Size = New System.Drawing.Size(88, 26)
        Me.BtImprimir.TabIndex = 32
        Me.BtImprimir.Text = "&Imprimir"
        Me.BtImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtImprimir.UseVisualStyleBackColor = True
        '
        'BtVisualitzar
        '
        Me.BtVisualitzar.Image = My.Resources.Resources.Lupa2
        Me.BtVisualitzar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtVisualitzar.Location = New System.Drawing.Point(352, 536)
        Me.BtVisualitzar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtVisualitzar.Name = "BtVisualitzar"
        Me.BtVisualitzar.Size = New System.Drawing.Size(88, 26)
        Me.BtVisualitzar.TabIndex = 31
        Me.BtVisualitzar.Text = "&Visualitzar"
        Me.BtVisualitzar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtVisualitzar.UseVisualStyleBackColor = True
        '
        'DsGralBindingSource
        '
        Me.DsGralBindingSource.DataSource = Me.DsGral
        Me.DsGralBindingSource.Position = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(582, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "Saldo"
        '
        'TXTTotalConsolidat
        '
        Me.TXTTotalConsolidat.BackColor = System.Drawing.Color.White
        Me.TXTTotalConsolidat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTTotalConsolidat.ForeColor = System.Drawing.Color.Blue
        Me.TXTTotalConsolidat.Location = New System.Drawing.Point(627, 49)
        Me.TXTTotalConsolidat.Name = "TXTTotalConsolidat"
        Me.TXTTotalConsolidat.ReadOnly = True
        Me.TXTTotalConsolidat.Size = New System.Drawing.Size(100, 20)
        Me.TXTTotalConsolidat.TabIndex = 36
        Me.TXTTotalConsolidat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BTExtractes
        '
        Me.BTExtractes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTExtractes.Location = New System.Drawing.Point(639, 536)
        Me.BTExtractes.Name = "BTExtractes"
        Me.BTExtractes.Size = New System.Drawing.Size(88, 26)
        Me.BTExtractes.TabIndex = 37
        Me.BTExtractes.Text = "E&xtractes"
        Me.BTExtractes.UseVisualStyleBackColor = True
        '
        'PrintDialog
        '
        Me.PrintDialog.AllowSomePages = True
        Me.PrintDialog.UseEXDialog = True
        '
        'DsGeneral
        '
        Me.DsGeneral.DataSetName = "DsDades"
        Me.DsGeneral.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'VisualSaldos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(739, 575)
        Me.Controls.Add(Me.BTExtractes)
        Me.Controls.Add(Me.TXTTotalConsolidat)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.UgVisor)
        Me.Controls.Add(Me.BtExportar)
        Me.Controls.Add(Me.BtImprimir)
        Me.Controls.Add(Me.BtVisualitzar)
        Me.Controls.Add(Me.GBCompte)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "VisualSaldos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VisualSaldos"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GBCompte.ResumeLayout(False)
        Me.GBCompte.PerformLayout()
        CType(Me.CalculManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UgVisor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsGral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsGralBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsGeneral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DsGral As DsDades
    Friend WithEvents TxtCompte As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents TxtDescCompte As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TBTNou As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBTVisualitzacio As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBTImpresio As System.Windows.Forms.ToolStripButton
    Friend WithEvents GBCompte As System.Windows.Forms.GroupBox
    Friend WithEvents BtAjuda As System.Windows.Forms.Button
    Friend WithEvents BtExportar As System.Windows.Forms.Button
    Friend WithEvents BtImprimir As System.Windows.Forms.Button
    Friend WithEvents BtVisualitzar As System.Windows.Forms.Button
    Friend WithEvents CalculManager As Infragistics.Win.UltraWinCalcManager.UltraCalcManager
    Friend WithEvents DsGralBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents UgVisor As System.Windows.Forms.DataGridView
    Friend WithEvents BtRefAjuda As System.Windows.Forms.ToolStripButton
    Friend WithEvents MesDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SaldoTD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Saldo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MonedaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdEmpresaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CompteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CanviDivisaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TbtExportar As System.Windows.Forms.ToolStripButton
    Friend WithEvents TXTTotalConsolidat As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BTExtractes As System.Windows.Forms.Button
    Friend WithEvents PrintDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents TBTCalculadora As System.Windows.Forms.ToolStripButton
    Friend WithEvents DsGeneral As DsDades
End Class
