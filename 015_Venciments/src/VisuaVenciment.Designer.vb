<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VisuaVenciment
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VisuaVenciment))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TbtNou = New System.Windows.Forms.ToolStripButton()
        Me.TbtVisualitzar = New System.Windows.Forms.ToolStripButton()
        Me.TBTImprimir = New System.Windows.Forms.ToolStripButton()
        Me.TbtExportar = New System.Windows.Forms.ToolStripButton()
        Me.TBTRefAjuda = New System.Windows.Forms.ToolStripButton()
        Me.TBTCalculadora = New System.Windows.Forms.ToolStripButton()
        Me.DsGral = New Venciments.DsGeneral()
        Me.BtExportar = New System.Windows.Forms.Button()
        Me.BtImprimir = New System.Windows.Forms.Button()
        Me.BtVisualitzar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DataMin = New System.Windows.Forms.DateTimePicker()
        Me.CbDivises = New System.Windows.Forms.ComboBox()
        Me.TxtCompte = New ControlsNetHermes.G2MaskedTextBox()
        Me.DataMax = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.RDData = New System.Windows.Forms.RadioButton()
        Me.TxtDescCompte = New G2NETControls.G2TextBox()
        Me.BtAjuda = New System.Windows.Forms.Button()
        Me.RDCredit = New System.Windows.Forms.RadioButton()
        Me.RDDebit = New System.Windows.Forms.RadioButton()
        Me.RDOCompte = New System.Windows.Forms.RadioButton()
        Me.RDOData = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CBFormaPagament = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PrintDialog = New System.Windows.Forms.PrintDialog()
        Me.BtAjuda2 = New System.Windows.Forms.Button()
        Me.TxtDescCompte2 = New G2NETControls.G2TextBox()
        Me.TxtCompte2 = New ControlsNetHermes.G2MaskedTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CBFiltrar = New System.Windows.Forms.ComboBox()
        Me.BTGuardarPresentacio = New System.Windows.Forms.Button()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DsGral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TbtNou, Me.TbtVisualitzar, Me.TBTImprimir, Me.TbtExportar, Me.TBTRefAjuda, Me.TBTCalculadora})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(623, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TbtNou
        '
        Me.TbtNou.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TbtNou.Image = Global.Venciments.My.Resources.Resources.Nou
        Me.TbtNou.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TbtNou.Name = "TbtNou"
        Me.TbtNou.Size = New System.Drawing.Size(23, 22)
        Me.TbtNou.Text = "Netejar formulari"
        Me.TbtNou.ToolTipText = "Nova Búsqueda"
        '
        'TbtVisualitzar
        '
        Me.TbtVisualitzar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TbtVisualitzar.Image = Global.Venciments.My.Resources.Resources.Lupa2
        Me.TbtVisualitzar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TbtVisualitzar.Name = "TbtVisualitzar"
        Me.TbtVisualitzar.Size = New System.Drawing.Size(23, 22)
        Me.TbtVisualitzar.Text = "Visualitzar venciments"
        Me.TbtVisualitzar.ToolTipText = "Visualitzar Venciment"
        '
        'TBTImprimir
        '
        Me.TBTImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTImprimir.Image = Global.Venciments.My.Resources.Resources.Impressora
        Me.TBTImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTImprimir.Name = "TBTImprimir"
        Me.TBTImprimir.Size = New System.Drawing.Size(23, 22)
        Me.TBTImprimir.Text = "Imprimir venciments"
        Me.TBTImprimir.ToolTipText = "Imprimir Venciment"
        '
        'TbtExportar
        '
        Me.TbtExportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TbtExportar.Image = Global.Venciments.My.Resources.Resources.exp_16
        Me.TbtExportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TbtExportar.Name = "TbtExportar"
        Me.TbtExportar.Size = New System.Drawing.Size(23, 22)
        Me.TbtExportar.Text = "Exportar venciments"
        Me.TbtExportar.ToolTipText = "Exportar"
        '
        'TBTRefAjuda
        '
        Me.TBTRefAjuda.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTRefAjuda.Image = Global.Venciments.My.Resources.Resources.Interrogant2_32x32
        Me.TBTRefAjuda.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTRefAjuda.Name = "TBTRefAjuda"
        Me.TBTRefAjuda.Size = New System.Drawing.Size(23, 22)
        Me.TBTRefAjuda.Text = "Ajuda visualitzar venciments"
        '
        'TBTCalculadora
        '
        Me.TBTCalculadora.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TBTCalculadora.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTCalculadora.Image = Global.Venciments.My.Resources.Resources.CalculadoraXP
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
        Me.BtExportar.Image = Global.Venciments.My.Resources.Resources.exp_16
        Me.BtExportar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtExportar.Location = New System.Drawing.Point(522, 260)
        Me.BtExportar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtExportar.Name = "BtExportar"
        Me.BtExportar.Size = New System.Drawing.Size(88, 26)
        Me.BtExportar.TabIndex = 21
        Me.BtExportar.Text = "&Exportar"
        Me.BtExportar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtExportar.UseVisualStyleBackColor = True
        '
        'BtImprimir
        '
        Me.BtImprimir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtImprimir.Image = Global.Venciments.My.Resources.Resources.Impressora
        Me.BtImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtImprimir.Location = New System.Drawing.Point(428, 260)
        Me.BtImprimir.Margin = New System.Windows.Forms.Padding(4)
        Me.BtImprimir.Name = "BtImprimir"
        Me.BtImprimir.Size = New System.Drawing.Size(88, 26)
        Me.BtImprimir.TabIndex = 20
        Me.BtImprimir.Text = "&Imprimir"
        Me.BtImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtImprimir.UseVisualStyleBackColor = True
        '
        'BtVisualitzar
        '
        Me.BtVisualitzar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtVisualitzar.Image = Global.Venciments.My.Resources.Resources.Lupa2
        Me.BtVisualitzar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtVisualitzar.Location = New System.Drawing.Point(332, 260)
        Me.BtVisualitzar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtVisualitzar.Name = "BtVisualitzar"
        Me.BtVisualitzar.Size = New System.Drawing.Size(88, 26)
        Me.BtVisualitzar.TabIndex = 19
        Me.BtVisualitzar.Text = "&Visualitzar"
        Me.BtVisualitzar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtVisualitzar.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(29, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "Del compte"
        '
        'DataMin
        '
        Me.DataMin.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataMin.CalendarTitleForeColor = System.Drawing.SystemColors.ControlText
        Me.DataMin.Enabled = False
        Me.DataMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataMin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DataMin.Location = New System.Drawing.Point(132, 115)
        Me.DataMin.Name = "DataMin"
        Me.DataMin.Size = New System.Drawing.Size(98, 21)
        Me.DataMin.TabIndex = 8
        Me.DataMin.TabStop = False
        '
        'CbDivises
        '
        Me.CbDivises.DataSource = Me.DsGral.Divises
        Me.CbDivises.DisplayMember = "NomMoneda"
        Me.CbDivises.FormattingEnabled = True
        Me.CbDivises.Location = New System.Drawing.Point(81, 154)
        Me.CbDivises.Name = "CbDivises"
        Me.CbDivises.Size = New System.Drawing.Size(74, 21)
        Me.CbDivises.TabIndex = 10
        Me.CbDivises.ValueMember = "id"
        '
        'TxtCompte
        '
        Me.TxtCompte.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCompte.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCompte.Location = New System.Drawing.Point(112, 43)
        Me.TxtCompte.MaxiLength = 8
        Me.TxtCompte.Name = "TxtCompte"
        Me.TxtCompte.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtCompte.setNumericDecimal = True
        Me.TxtCompte.setSenseSimbols = False
        Me.TxtCompte.Size = New System.Drawing.Size(83, 21)
        Me.TxtCompte.TabIndex = 1
        '
        'DataMax
        '
        Me.DataMax.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataMax.CalendarTitleForeColor = System.Drawing.SystemColors.ControlText
        Me.DataMax.Enabled = False
        Me.DataMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataMax.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DataMax.Location = New System.Drawing.Point(309, 115)
        Me.DataMax.Name = "DataMax"
        Me.DataMax.Size = New System.Drawing.Size(97, 21)
        Me.DataMax.TabIndex = 9
        Me.DataMax.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(29, 157)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 44
        Me.Label4.Text = "Moneda"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(236, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.TabIndex = 45
        Me.Label5.Text = "fins a la data"
        '
        'RDData
        '
        Me.RDData.AutoSize = True
        Me.RDData.Location = New System.Drawing.Point(32, 115)
        Me.RDData.Name = "RDData"
        Me.RDData.Size = New System.Drawing.Size(94, 17)
        Me.RDData.TabIndex = 7
        Me.RDData.TabStop = True
        Me.RDData.Text = "Des de la data"
        Me.RDData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RDData.UseVisualStyleBackColor = True
        '
        'TxtDescCompte
        '
        Me.TxtDescCompte.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescCompte.G2FiltraTecla = False
        Me.TxtDescCompte.Location = New System.Drawing.Point(199, 43)
        Me.TxtDescCompte.MaxLength = 50
        Me.TxtDescCompte.Name = "TxtDescCompte"
        Me.TxtDescCompte.Size = New System.Drawing.Size(378, 21)
        Me.TxtDescCompte.TabIndex = 2
        '
        'BtAjuda
        '
        Me.BtAjuda.Image = Global.Venciments.My.Resources.Resources.Interrogant_NET_2
        Me.BtAjuda.Location = New System.Drawing.Point(583, 43)
        Me.BtAjuda.Name = "BtAjuda"
        Me.BtAjuda.Size = New System.Drawing.Size(20, 20)
        Me.BtAjuda.TabIndex = 3
        Me.BtAjuda.UseVisualStyleBackColor = True
        '
        'RDCredit
        '
        Me.RDCredit.AutoSize = True
        Me.RDCredit.Location = New System.Drawing.Point(68, 19)
        Me.RDCredit.Name = "RDCredit"
        Me.RDCredit.Size = New System.Drawing.Size(52, 17)
        Me.RDCredit.TabIndex = 15
        Me.RDCredit.TabStop = True
        Me.RDCredit.Text = "Crèdit"
        Me.RDCredit.UseVisualStyleBackColor = True
        '
        'RDDebit
        '
        Me.RDDebit.AutoSize = True
        Me.RDDebit.Location = New System.Drawing.Point(10, 19)
        Me.RDDebit.Name = "RDDebit"
        Me.RDDebit.Size = New System.Drawing.Size(50, 17)
        Me.RDDebit.TabIndex = 14
        Me.RDDebit.TabStop = True
        Me.RDDebit.Text = "Dèbit"
        Me.RDDebit.UseVisualStyleBackColor = True
        '
        'RDOCompte
        '
        Me.RDOCompte.AutoSize = True
        Me.RDOCompte.Location = New System.Drawing.Point(76, 19)
        Me.RDOCompte.Name = "RDOCompte"
        Me.RDOCompte.Size = New System.Drawing.Size(61, 17)
        Me.RDOCompte.TabIndex = 18
        Me.RDOCompte.Text = "Compte"
        Me.RDOCompte.UseVisualStyleBackColor = True
        '
        'RDOData
        '
        Me.RDOData.AutoSize = True
        Me.RDOData.Checked = True
        Me.RDOData.Location = New System.Drawing.Point(6, 19)
        Me.RDOData.Name = "RDOData"
        Me.RDOData.Size = New System.Drawing.Size(48, 17)
        Me.RDOData.TabIndex = 17
        Me.RDOData.TabStop = True
        Me.RDOData.Text = "Data"
        Me.RDOData.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RDOCompte)
        Me.GroupBox1.Controls.Add(Me.RDOData)
        Me.GroupBox1.Location = New System.Drawing.Point(187, 195)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(160, 48)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ordenat per:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RDDebit)
        Me.GroupBox2.Controls.Add(Me.RDCredit)
        Me.GroupBox2.Location = New System.Drawing.Point(32, 195)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(130, 48)
        Me.GroupBox2.TabIndex = 13
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Visualitzar només"
        '
        'CBFormaPagament
        '
        Me.CBFormaPagament.FormattingEnabled = True
        Me.CBFormaPagament.Items.AddRange(New Object() {"Tots", "Xec", "Transferència Andorra", "Transferència Estranger", "Efecte", "Altres"})
        Me.CBFormaPagament.Location = New System.Drawing.Point(291, 154)
        Me.CBFormaPagament.Name = "CBFormaPagament"
        Me.CBFormaPagament.Size = New System.Drawing.Size(143, 21)
        Me.CBFormaPagament.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(184, 157)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 13)
        Me.Label2.TabIndex = 53
        Me.Label2.Text = "Forma de pagament"
        '
        'PrintDialog
        '
        Me.PrintDialog.AllowSomePages = True
        Me.PrintDialog.UseEXDialog = True
        '
        'BtAjuda2
        '
        Me.BtAjuda2.Image = Global.Venciments.My.Resources.Resources.Interrogant_NET_2
        Me.BtAjuda2.Location = New System.Drawing.Point(583, 70)
        Me.BtAjuda2.Name = "BtAjuda2"
        Me.BtAjuda2.Size = New System.Drawing.Size(20, 20)
        Me.BtAjuda2.TabIndex = 6
        Me.BtAjuda2.UseVisualStyleBackColor = True
        '
        'TxtDescCompte2
        '
        Me.TxtDescCompte2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescCompte2.G2FiltraTecla = False
        Me.TxtDescCompte2.Location = New System.Drawing.Point(199, 70)
        Me.TxtDescCompte2.MaxLength = 50
        Me.TxtDescCompte2.Name = "TxtDescCompte2"
        Me.TxtDescCompte2.Size = New System.Drawing.Size(378, 21)
        Me.TxtDescCompte2.TabIndex = 5
        '
        'TxtCompte2
        '
        Me.TxtCompte2.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCompte2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCompte2.Location = New System.Drawing.Point(112, 70)
        Me.TxtCompte2.MaxiLength = 8
        Me.TxtCompte2.Name = "TxtCompte2"
        Me.TxtCompte2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtCompte2.setNumericDecimal = True
        Me.TxtCompte2.setSenseSimbols = False
        Me.TxtCompte2.Size = New System.Drawing.Size(83, 21)
        Me.TxtCompte2.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(29, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 13)
        Me.Label3.TabIndex = 57
        Me.Label3.Text = "fins al compte"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(449, 157)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 13)
        Me.Label6.TabIndex = 58
        Me.Label6.Text = "Filtrar per"
        '
        'CBFiltrar
        '
        Me.CBFiltrar.FormattingEnabled = True
        Me.CBFiltrar.Items.AddRange(New Object() {"Tots", "Pendents", "Emesos"})
        Me.CBFiltrar.Location = New System.Drawing.Point(505, 154)
        Me.CBFiltrar.Name = "CBFiltrar"
        Me.CBFiltrar.Size = New System.Drawing.Size(98, 21)
        Me.CBFiltrar.TabIndex = 12
        '
        'BTGuardarPresentacio
        '
        Me.BTGuardarPresentacio.Image = Global.Venciments.My.Resources.Resources.Diskette
        Me.BTGuardarPresentacio.Location = New System.Drawing.Point(32, 260)
        Me.BTGuardarPresentacio.Name = "BTGuardarPresentacio"
        Me.BTGuardarPresentacio.Size = New System.Drawing.Size(28, 26)
        Me.BTGuardarPresentacio.TabIndex = 59
        Me.BTGuardarPresentacio.UseVisualStyleBackColor = True
        '
        'VisuaVenciment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(623, 299)
        Me.Controls.Add(Me.BTGuardarPresentacio)
        Me.Controls.Add(Me.CBFiltrar)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.BtAjuda2)
        Me.Controls.Add(Me.TxtDescCompte2)
        Me.Controls.Add(Me.TxtCompte2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CBFormaPagament)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BtAjuda)
        Me.Controls.Add(Me.TxtDescCompte)
        Me.Controls.Add(Me.RDData)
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
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "VisuaVenciment"
        Me.Text = "Visualitzar Venciment"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.DsGral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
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
    Friend WithEvents RDData As System.Windows.Forms.RadioButton
    Friend WithEvents TxtDescCompte As G2NETControls.G2TextBox
    Friend WithEvents BtAjuda As System.Windows.Forms.Button
    Friend WithEvents RDCredit As System.Windows.Forms.RadioButton
    Friend WithEvents RDDebit As System.Windows.Forms.RadioButton
    Friend WithEvents RDOCompte As System.Windows.Forms.RadioButton
    Friend WithEvents RDOData As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TBTRefAjuda As System.Windows.Forms.ToolStripButton
    Friend WithEvents CBFormaPagament As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PrintDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents BtAjuda2 As System.Windows.Forms.Button
    Friend WithEvents TxtDescCompte2 As G2NETControls.G2TextBox
    Friend WithEvents TxtCompte2 As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CBFiltrar As System.Windows.Forms.ComboBox
    Friend WithEvents BTGuardarPresentacio As System.Windows.Forms.Button
    Friend WithEvents TBTCalculadora As System.Windows.Forms.ToolStripButton

End Class
