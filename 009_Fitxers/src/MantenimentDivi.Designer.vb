<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MantenimentDivi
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MantenimentDivi))
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TBEines = New System.Windows.Forms.ToolStrip()
        Me.NovaDivisa = New System.Windows.Forms.ToolStripButton()
        Me.GuardarDivisa = New System.Windows.Forms.ToolStripButton()
        Me.BorrarDivisa = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TBTRestaurar = New System.Windows.Forms.ToolStripButton()
        Me.TBTImprimir = New System.Windows.Forms.ToolStripButton()
        Me.BTRefAjuda = New System.Windows.Forms.ToolStripButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CbGeneraDiv = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SelDataAct = New System.Windows.Forms.DateTimePicker()
        Me.DGVDivisa = New System.Windows.Forms.DataGridView()
        Me.IdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SimbolDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomMonedaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataActuaValDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GeneraDivisaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DsMon = New DSMySql()
        Me.TxtNomDiv = New G2NETControls.G2TextBox()
        Me.TxtSimbol = New G2NETControls.G2TextBox()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TxtValorCanvi = New ControlsNetHermes.G2MaskedTextBox()
        Me.BtGuardarActual = New System.Windows.Forms.Button()
        Me.Pestanyes = New System.Windows.Forms.TabControl()
        Me.Pestanya1 = New System.Windows.Forms.TabPage()
        Me.DsGral = New DataSetGeneral.DatasetGral()
        Me.txtCodiDivisa = New ControlsNetHermes.G2MaskedTextBox()
        Me.TBEines.SuspendLayout()
        CType(Me.DGVDivisa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsMon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pestanyes.SuspendLayout()
        Me.Pestanya1.SuspendLayout()
        CType(Me.DsGral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label8.Location = New System.Drawing.Point(0, 70)
        Me.Label8.Margin = New System.Windows.Forms.Padding(0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(551, 1)
        Me.Label8.TabIndex = 14
        '
        'TBEines
        '
        Me.TBEines.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NovaDivisa, Me.GuardarDivisa, Me.BorrarDivisa, Me.ToolStripSeparator1, Me.TBTRestaurar, Me.TBTImprimir, Me.BTRefAjuda})
        Me.TBEines.Location = New System.Drawing.Point(0, 0)
        Me.TBEines.Name = "TBEines"
        Me.TBEines.Size = New System.Drawing.Size(526, 25)
        Me.TBEines.TabIndex = 22
        Me.TBEines.Text = "ToolStrip1"
        '
        'NovaDivisa
        '
        Me.NovaDivisa.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NovaDivisa.Image = My.Resources.Resources.Nou
        Me.NovaDivisa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NovaDivisa.Name = "NovaDivisa"
        Me.NovaDivisa.Size = New System.Drawing.Size(23, 22)
        Me.NovaDivisa.ToolTipText = "Nova divisa"
        '
        'GuardarDivisa
        '
        Me.GuardarDivisa.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.GuardarDivisa.Image = My.Resources.Resources.Diskette
        Me.GuardarDivisa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.GuardarDivisa.Margin = New System.Windows.Forms.Padding(0)
        Me.GuardarDivisa.Name = "GuardarDivisa"
        Me.GuardarDivisa.Size = New System.Drawing.Size(23, 25)
        Me.GuardarDivisa.ToolTipText = "Guardar divisa"
        '
        'BorrarDivisa
        '
        Me.BorrarDivisa.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BorrarDivisa.Image = My.Resources.Resources.Paperera
        Me.BorrarDivisa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BorrarDivisa.Name = "BorrarDivisa"
        Me.BorrarDivisa.Size = New System.Drawing.Size(23, 22)
        Me.BorrarDivisa.Text = "Eliminar"
        Me.BorrarDivisa.ToolTipText = "Eliminar divisa"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'TBTRestaurar
        '
        Me.TBTRestaurar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTRestaurar.Image = My.Resources.Resources.Desfer
        Me.TBTRestaurar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTRestaurar.Name = "TBTRestaurar"
        Me.TBTRestaurar.Size = New System.Drawing.Size(23, 22)
        Me.TBTRestaurar.ToolTipText = "Desfer canvis"
        '
        'TBTImprimir
        '
        Me.TBTImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTImprimir.Image = My.Resources.Resources.Impressora
        Me.TBTImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTImprimir.Name = "TBTImprimir"
        Me.TBTImprimir.Size = New System.Drawing.Size(23, 22)
        Me.TBTImprimir.Text = "Visualitzar/Imprimir"
        Me.TBTImprimir.ToolTipText = "Visualitzar divises"
        '
        'BTRefAjuda
        '
        Me.BTRefAjuda.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BTRefAjuda.Image = My.Resources.Resources.Interrogant2_32x32
        Me.BTRefAjuda.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BTRefAjuda.Name = "BTRefAjuda"
        Me.BTRefAjuda.Size = New System.Drawing.Size(23, 22)
        Me.BTRefAjuda.Text = "ToolStripButton1"
        Me.BTRefAjuda.ToolTipText = "Ajuda divises"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(91, 39)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(61, 13)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "Codi divisa:"
        '
        'CbGeneraDiv
        '
        Me.CbGeneraDiv.FormattingEnabled = True
        Me.CbGeneraDiv.Items.AddRange(New Object() {"Masculí", "Femení"})
        Me.CbGeneraDiv.Location = New System.Drawing.Point(169, 157)
        Me.CbGeneraDiv.Name = "CbGeneraDiv"
        Me.CbGeneraDiv.Size = New System.Drawing.Size(121, 21)
        Me.CbGeneraDiv.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(76, 160)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 13)
        Me.Label6.TabIndex = 35
        Me.Label6.Text = "Gènera divisa:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(47, 126)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 13)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "Símbol o abreviació:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(48, 91)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(103, 13)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = "Data d'actualització:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(73, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 13)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "Valor de canvi:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(145, 13)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "Descripció de la divisa (nom):"
        '
        'SelDataAct
        '
        Me.SelDataAct.CustomFormat = "dd/MM/yyyy"
        Me.SelDataAct.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.SelDataAct.Location = New System.Drawing.Point(167, 87)
        Me.SelDataAct.Name = "SelDataAct"
        Me.SelDataAct.Size = New System.Drawing.Size(82, 20)
        Me.SelDataAct.TabIndex = 4
        '
        'DGVDivisa
        '
        Me.DGVDivisa.AllowUserToDeleteRows = False
        Me.DGVDivisa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DGVDivisa.AutoGenerateColumns = False
        Me.DGVDivisa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVDivisa.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdDataGridViewTextBoxColumn, Me.SimbolDataGridViewTextBoxColumn, Me.NomMonedaDataGridViewTextBoxColumn, Me.ValorDataGridViewTextBoxColumn, Me.DataActuaValDataGridViewTextBoxColumn, Me.GeneraDivisaDataGridViewTextBoxColumn})
        Me.DGVDivisa.DataMember = "Divises"
        Me.DGVDivisa.DataSource = Me.DsMon
        Me.DGVDivisa.Location = New System.Drawing.Point(2, 184)
        Me.DGVDivisa.Name = "DGVDivisa"
        Me.DGVDivisa.ReadOnly = True
        Me.DGVDivisa.RowHeadersVisible = False
        Me.DGVDivisa.Size = New System.Drawing.Size(503, 161)
        Me.DGVDivisa.TabIndex = 38
        '
        'IdDataGridViewTextBoxColumn
        '
        Me.IdDataGridViewTextBoxColumn.DataPropertyName = "id"
        Me.IdDataGridViewTextBoxColumn.HeaderText = "Div"
        Me.IdDataGridViewTextBoxColumn.Name = "IdDataGridViewTextBoxColumn"
        Me.IdDataGridViewTextBoxColumn.ReadOnly = True
        Me.IdDataGridViewTextBoxColumn.Width = 30
        '
        'SimbolDataGridViewTextBoxColumn
        '
        Me.SimbolDataGridViewTextBoxColumn.DataPropertyName = "Simbol"
        Me.SimbolDataGridViewTextBoxColumn.HeaderText = "Simbol"
        Me.SimbolDataGridViewTextBoxColumn.Name = "SimbolDataGridViewTextBoxColumn"
        Me.SimbolDataGridViewTextBoxColumn.ReadOnly = True
        Me.SimbolDataGridViewTextBoxColumn.Width = 50
        '
        'NomMonedaDataGridViewTextBoxColumn
        '
        Me.NomMonedaDataGridViewTextBoxColumn.DataPropertyName = "NomMoneda"
        Me.NomMonedaDataGridViewTextBoxColumn.HeaderText = "Nom Divisa"
        Me.NomMonedaDataGridViewTextBoxColumn.Name = "NomMonedaDataGridViewTextBoxColumn"
        Me.NomMonedaDataGridViewTextBoxColumn.ReadOnly = True
        Me.NomMonedaDataGridViewTextBoxColumn.Width = 75
        '
        'ValorDataGridViewTextBoxColumn
        '
        Me.ValorDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ValorDataGridViewTextBoxColumn.DataPropertyName = "Valor"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "N6"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.ValorDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.ValorDataGridViewTextBoxColumn.HeaderText = "Valor"
        Me.ValorDataGridViewTextBoxColumn.Name = "ValorDataGridViewTextBoxColumn"
        Me.ValorDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DataActuaValDataGridViewTextBoxColumn
        '
        Me.DataActuaValDataGridViewTextBoxColumn.DataPropertyName = "DataActuaVal"
        Me.DataActuaValDataGridViewTextBoxColumn.HeaderText = "Última actualització"
        Me.DataActuaValDataGridViewTextBoxColumn.Name = "DataActuaValDataGridViewTextBoxColumn"
        Me.DataActuaValDataGridViewTextBoxColumn.ReadOnly = True
        '
        'GeneraDivisaDataGridViewTextBoxColumn
        '
        Me.GeneraDivisaDataGridViewTextBoxColumn.DataPropertyName = "GeneraDivisa"
        Me.GeneraDivisaDataGridViewTextBoxColumn.HeaderText = "Genera Divisa"
        Me.GeneraDivisaDataGridViewTextBoxColumn.Name = "GeneraDivisaDataGridViewTextBoxColumn"
        Me.GeneraDivisaDataGridViewTextBoxColumn.ReadOnly = True
        Me.GeneraDivisaDataGridViewTextBoxColumn.Visible = False
        Me.GeneraDivisaDataGridViewTextBoxColumn.Width = 97
        '
        'DsMon
        '
        Me.DsMon.DataSetName = "DSMySql"
        Me.DsMon.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TxtNomDiv
        '
        Me.TxtNomDiv.BackColor = System.Drawing.SystemColors.Window
        Me.TxtNomDiv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtNomDiv.G2FiltraTecla = False
        Me.TxtNomDiv.Location = New System.Drawing.Point(167, 14)
        Me.TxtNomDiv.MaxLength = 15
        Me.TxtNomDiv.Name = "TxtNomDiv"
        Me.TxtNomDiv.Size = New System.Drawing.Size(100, 20)
        Me.TxtNomDiv.TabIndex = 2
        '
        'TxtSimbol
        '
        Me.TxtSimbol.G2FiltraTecla = False
        Me.TxtSimbol.Location = New System.Drawing.Point(167, 123)
        Me.TxtSimbol.Name = "TxtSimbol"
        Me.TxtSimbol.Size = New System.Drawing.Size(80, 20)
        Me.TxtSimbol.TabIndex = 5
        Me.TxtSimbol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Div"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 30
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Simbol"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Simbol"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "NomMoneda"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Nom Divisa"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 75
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Valor"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N6"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn4.HeaderText = "Valor"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "DataActuaVal"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Última actualització"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "GeneraDivisa"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Genera Divisa"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 97
        '
        'TxtValorCanvi
        '
        Me.TxtValorCanvi.ColorFocus = System.Drawing.Color.Empty
        Me.TxtValorCanvi.Location = New System.Drawing.Point(167, 50)
        Me.TxtValorCanvi.MaxiLength = CType(10, Short)
        Me.TxtValorCanvi.Name = "TxtValorCanvi"
        Me.TxtValorCanvi.setNumericDecimal = True
        Me.TxtValorCanvi.setSenseSimbols = False
        Me.TxtValorCanvi.Size = New System.Drawing.Size(100, 20)
        Me.TxtValorCanvi.TabIndex = 3
        Me.TxtValorCanvi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtGuardarActual
        '
        Me.BtGuardarActual.Image = My.Resources.Resources.Diskette
        Me.BtGuardarActual.Location = New System.Drawing.Point(296, 157)
        Me.BtGuardarActual.Name = "BtGuardarActual"
        Me.BtGuardarActual.Size = New System.Drawing.Size(21, 21)
        Me.BtGuardarActual.TabIndex = 7
        Me.BtGuardarActual.UseVisualStyleBackColor = True
        '
        'Pestanyes
        '
        Me.Pestanyes.Controls.Add(Me.Pestanya1)
        Me.Pestanyes.Location = New System.Drawing.Point(3, 74)
        Me.Pestanyes.Name = "Pestanyes"
        Me.Pestanyes.SelectedIndex = 0
        Me.Pestanyes.Size = New System.Drawing.Size(519, 377)
        Me.Pestanyes.TabIndex = 41
        '
        'Pestanya1
        '
        Me.Pestanya1.Controls.Add(Me.Label1)
        Me.Pestanya1.Controls.Add(Me.Label3)
        Me.Pestanya1.Controls.Add(Me.BtGuardarActual)
        Me.Pestanya1.Controls.Add(Me.Label4)
        Me.Pestanya1.Controls.Add(Me.TxtValorCanvi)
        Me.Pestanya1.Controls.Add(Me.Label5)
        Me.Pestanya1.Controls.Add(Me.TxtSimbol)
        Me.Pestanya1.Controls.Add(Me.Label6)
        Me.Pestanya1.Controls.Add(Me.TxtNomDiv)
        Me.Pestanya1.Controls.Add(Me.CbGeneraDiv)
        Me.Pestanya1.Controls.Add(Me.DGVDivisa)
        Me.Pestanya1.Controls.Add(Me.SelDataAct)
        Me.Pestanya1.Location = New System.Drawing.Point(4, 22)
        Me.Pestanya1.Name = "Pestanya1"
        Me.Pestanya1.Padding = New System.Windows.Forms.Padding(3)
        Me.Pestanya1.Size = New System.Drawing.Size(511, 351)
        Me.Pestanya1.TabIndex = 0
        Me.Pestanya1.Text = "Dades generals"
        Me.Pestanya1.UseVisualStyleBackColor = True
        '
        'DsGral
        '
        Me.DsGral.DataSetName = "DatasetGral"
        Me.DsGral.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'txtCodiDivisa
        '
        Me.txtCodiDivisa.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodiDivisa.Location = New System.Drawing.Point(174, 36)
        Me.txtCodiDivisa.MaxiLength = CType(3, Short)
        Me.txtCodiDivisa.Name = "txtCodiDivisa"
        Me.txtCodiDivisa.setNumericDecimal = True
        Me.txtCodiDivisa.setSenseSimbols = False
        Me.txtCodiDivisa.Size = New System.Drawing.Size(53, 20)
        Me.txtCodiDivisa.TabIndex = 42
        '
        'MantenimentDivi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(526, 457)
        Me.Controls.Add(Me.txtCodiDivisa)
        Me.Controls.Add(Me.Pestanyes)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TBEines)
        Me.Controls.Add(Me.Label8)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "MantenimentDivi"
        Me.Text = "Divises"
        Me.TBEines.ResumeLayout(False)
        Me.TBEines.PerformLayout()
        CType(Me.DGVDivisa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsMon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pestanyes.ResumeLayout(False)
        Me.Pestanya1.ResumeLayout(False)
        Me.Pestanya1.PerformLayout()
        CType(Me.DsGral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TBEines As System.Windows.Forms.ToolStrip
    Friend WithEvents NovaDivisa As System.Windows.Forms.ToolStripButton
    Friend WithEvents GuardarDivisa As System.Windows.Forms.ToolStripButton
    Friend WithEvents BorrarDivisa As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CbGeneraDiv As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SelDataAct As System.Windows.Forms.DateTimePicker
    Friend WithEvents TBTRestaurar As System.Windows.Forms.ToolStripButton
    Friend WithEvents DGVDivisa As System.Windows.Forms.DataGridView
    Friend WithEvents DsMon As DSMySql
    Friend WithEvents TxtNomDiv As G2NETControls.G2TextBox
    Friend WithEvents TxtSimbol As G2NETControls.G2TextBox
    Friend WithEvents TBTImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TxtValorCanvi As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents BtGuardarActual As System.Windows.Forms.Button
    Friend WithEvents BTRefAjuda As System.Windows.Forms.ToolStripButton
    Friend WithEvents Pestanyes As System.Windows.Forms.TabControl
    Friend WithEvents Pestanya1 As System.Windows.Forms.TabPage
    Friend WithEvents DsGral As DataSetGeneral.DatasetGral
    Friend WithEvents txtCodiDivisa As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents IdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SimbolDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NomMonedaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValorDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataActuaValDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GeneraDivisaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
