<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MantenimentBancs
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MantenimentBancs))
        Me.TBEines = New System.Windows.Forms.ToolStrip()
        Me.TBTGuardar = New System.Windows.Forms.ToolStripButton()
        Me.TbtNou = New System.Windows.Forms.ToolStripButton()
        Me.TBTBorrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TBTRefer = New System.Windows.Forms.ToolStripButton()
        Me.TbtImprimir = New System.Windows.Forms.ToolStripButton()
        Me.BTRefAjuda = New System.Windows.Forms.ToolStripButton()
        Me.FDRutaFitxer = New System.Windows.Forms.FolderBrowserDialog()
        Me.BtGuardar = New System.Windows.Forms.Button()
        Me.ofdLogo = New System.Windows.Forms.OpenFileDialog()
        Me.DGVisorBancs = New System.Windows.Forms.DataGridView()
        Me.DSGralpro = New DataSetGeneral.DatasetGral()
        Me.PerDefecte = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CodiBanc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGVNomBanc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Swift = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CompteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ABADataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComptePlaCompte = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AjudaCompte = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.LliuradorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ruta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Examinar = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.DGVIdEmpresa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Link = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Logo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnLogo = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Activat = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Despeses = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IGI = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ComptePontDebit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComptePontCredit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TBEines.SuspendLayout()
        CType(Me.DGVisorBancs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSGralpro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TBEines
        '
        Me.TBEines.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TBTGuardar, Me.TbtNou, Me.TBTBorrar, Me.ToolStripSeparator1, Me.TBTRefer, Me.TbtImprimir, Me.BTRefAjuda})
        Me.TBEines.Location = New System.Drawing.Point(0, 0)
        Me.TBEines.Name = "TBEines"
        Me.TBEines.Size = New System.Drawing.Size(1267, 25)
        Me.TBEines.TabIndex = 25
        Me.TBEines.Text = "ToolStrip1"
        '
        'TBTGuardar
        '
        Me.TBTGuardar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTGuardar.Image = My.Resources.Resources.Diskette
        Me.TBTGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTGuardar.Margin = New System.Windows.Forms.Padding(0)
        Me.TBTGuardar.Name = "TBTGuardar"
        Me.TBTGuardar.Size = New System.Drawing.Size(23, 25)
        Me.TBTGuardar.ToolTipText = "Guardar banc"
        '
        'TbtNou
        '
        Me.TbtNou.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TbtNou.Image = My.Resources.Resources.Nou
        Me.TbtNou.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TbtNou.Name = "TbtNou"
        Me.TbtNou.Size = New System.Drawing.Size(23, 22)
        Me.TbtNou.ToolTipText = "Nou banc"
        '
        'TBTBorrar
        '
        Me.TBTBorrar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTBorrar.Image = My.Resources.Resources.Paperera
        Me.TBTBorrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTBorrar.Name = "TBTBorrar"
        Me.TBTBorrar.Size = New System.Drawing.Size(23, 22)
        Me.TBTBorrar.Text = "Eliminar"
        Me.TBTBorrar.ToolTipText = "Eliminar banc"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'TBTRefer
        '
        Me.TBTRefer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTRefer.Image = My.Resources.Resources.Desfer
        Me.TBTRefer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTRefer.Name = "TBTRefer"
        Me.TBTRefer.Size = New System.Drawing.Size(23, 22)
        Me.TBTRefer.Text = "Restaurar dades"
        Me.TBTRefer.ToolTipText = "Desfer canvis"
        Me.TBTRefer.Visible = False
        '
        'TbtImprimir
        '
        Me.TbtImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TbtImprimir.Image = My.Resources.Resources.Impressora
        Me.TbtImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TbtImprimir.Name = "TbtImprimir"
        Me.TbtImprimir.Size = New System.Drawing.Size(23, 22)
        Me.TbtImprimir.Text = "Visualitzar/Imprimir"
        Me.TbtImprimir.ToolTipText = "Visualitzar bancs"
        Me.TbtImprimir.Visible = False
        '
        'BTRefAjuda
        '
        Me.BTRefAjuda.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BTRefAjuda.Image = My.Resources.Resources.Interrogant2_32x32
        Me.BTRefAjuda.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BTRefAjuda.Name = "BTRefAjuda"
        Me.BTRefAjuda.Size = New System.Drawing.Size(23, 22)
        Me.BTRefAjuda.Text = "ToolStripButton1"
        Me.BTRefAjuda.ToolTipText = "Ajuda bancs"
        '
        'BtGuardar
        '
        Me.BtGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtGuardar.Image = My.Resources.Resources.Diskette
        Me.BtGuardar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtGuardar.Location = New System.Drawing.Point(1182, 484)
        Me.BtGuardar.Name = "BtGuardar"
        Me.BtGuardar.Size = New System.Drawing.Size(73, 26)
        Me.BtGuardar.TabIndex = 2
        Me.BtGuardar.Text = "&Guardar"
        Me.BtGuardar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtGuardar.UseVisualStyleBackColor = True
        '
        'ofdLogo
        '
        Me.ofdLogo.Filter = "Arxius Gif |*.gif"
        Me.ofdLogo.Title = "Selecciona el logo del banc"
        '
        'DGVisorBancs
        '
        Me.DGVisorBancs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVisorBancs.AutoGenerateColumns = False
        Me.DGVisorBancs.ColumnHeadersHeight = 50
        Me.DGVisorBancs.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PerDefecte, Me.CodiBanc, Me.DGVNomBanc, Me.Swift, Me.CompteDataGridViewTextBoxColumn, Me.ABADataGridViewTextBoxColumn, Me.ComptePlaCompte, Me.AjudaCompte, Me.LliuradorDataGridViewTextBoxColumn, Me.Ruta, Me.Examinar, Me.DGVIdEmpresa, Me.Link, Me.Logo, Me.btnLogo, Me.Activat, Me.Despeses, Me.IGI, Me.ComptePontDebit, Me.ComptePontCredit})
        Me.DGVisorBancs.DataMember = "Bancs"
        Me.DGVisorBancs.DataSource = Me.DSGralpro
        Me.DGVisorBancs.Location = New System.Drawing.Point(12, 38)
        Me.DGVisorBancs.Name = "DGVisorBancs"
        Me.DGVisorBancs.Size = New System.Drawing.Size(1243, 438)
        Me.DGVisorBancs.TabIndex = 1
        Me.DGVisorBancs.TabStop = False
        '
        'DSGralpro
        '
        Me.DSGralpro.DataSetName = "DatasetGral"
        Me.DSGralpro.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PerDefecte
        '
        Me.PerDefecte.DataPropertyName = "PerDefecte"
        Me.PerDefecte.FillWeight = 50.0!
        Me.PerDefecte.HeaderText = "Def."
        Me.PerDefecte.MinimumWidth = 20
        Me.PerDefecte.Name = "PerDefecte"
        Me.PerDefecte.ReadOnly = True
        Me.PerDefecte.Width = 29
        '
        'CodiBanc
        '
        Me.CodiBanc.DataPropertyName = "CodiBanc"
        Me.CodiBanc.HeaderText = "CodiBanc"
        Me.CodiBanc.Name = "CodiBanc"
        Me.CodiBanc.Visible = False
        '
        'DGVNomBanc
        '
        Me.DGVNomBanc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DGVNomBanc.DataPropertyName = "NomBanc"
        Me.DGVNomBanc.FillWeight = 70.11645!
        Me.DGVNomBanc.HeaderText = "Nom del Banc"
        Me.DGVNomBanc.MaxInputLength = 25
        Me.DGVNomBanc.Name = "DGVNomBanc"
        Me.DGVNomBanc.ToolTipText = "Nom del banc"
        Me.DGVNomBanc.Width = 150
        '
        'Swift
        '
        Me.Swift.DataPropertyName = "Swift"
        Me.Swift.HeaderText = "Swift"
        Me.Swift.Name = "Swift"
        '
        'CompteDataGridViewTextBoxColumn
        '
        Me.CompteDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.CompteDataGridViewTextBoxColumn.DataPropertyName = "Compte"
        Me.CompteDataGridViewTextBoxColumn.FillWeight = 88.81416!
        Me.CompteDataGridViewTextBoxColumn.HeaderText = "Compte IBAN"
        Me.CompteDataGridViewTextBoxColumn.MaxInputLength = 24
        Me.CompteDataGridViewTextBoxColumn.Name = "CompteDataGridViewTextBoxColumn"
        Me.CompteDataGridViewTextBoxColumn.ToolTipText = "Compte"
        Me.CompteDataGridViewTextBoxColumn.Width = 150
        '
        'ABADataGridViewTextBoxColumn
        '
        Me.ABADataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ABADataGridViewTextBoxColumn.DataPropertyName = "ABA"
        Me.ABADataGridViewTextBoxColumn.FillWeight = 14.02329!
        Me.ABADataGridViewTextBoxColumn.HeaderText = "ABA"
        Me.ABADataGridViewTextBoxColumn.MaxInputLength = 4
        Me.ABADataGridViewTextBoxColumn.MinimumWidth = 40
        Me.ABADataGridViewTextBoxColumn.Name = "ABADataGridViewTextBoxColumn"
        Me.ABADataGridViewTextBoxColumn.ToolTipText = "ABA"
        Me.ABADataGridViewTextBoxColumn.Width = 40
        '
        'ComptePlaCompte
        '
        Me.ComptePlaCompte.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ComptePlaCompte.DataPropertyName = "ComptePlaCompte"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.ComptePlaCompte.DefaultCellStyle = DataGridViewCellStyle1
        Me.ComptePlaCompte.FillWeight = 42.06987!
        Me.ComptePlaCompte.HeaderText = "Compte pla comptable"
        Me.ComptePlaCompte.MaxInputLength = 8
        Me.ComptePlaCompte.Name = "ComptePlaCompte"
        Me.ComptePlaCompte.ToolTipText = "Compte del pla comptable"
        Me.ComptePlaCompte.Width = 60
        '
        'AjudaCompte
        '
        Me.AjudaCompte.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.AjudaCompte.FillWeight = 9.348859!
        Me.AjudaCompte.HeaderText = ""
        Me.AjudaCompte.MinimumWidth = 25
        Me.AjudaCompte.Name = "AjudaCompte"
        Me.AjudaCompte.Text = "?"
        Me.AjudaCompte.ToolTipText = "Ajuda comptes del pla comptable"
        Me.AjudaCompte.UseColumnTextForButtonValue = True
        Me.AjudaCompte.Width = 25
        '
        'LliuradorDataGridViewTextBoxColumn
        '
        Me.LliuradorDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.LliuradorDataGridViewTextBoxColumn.DataPropertyName = "Lliurador"
        Me.LliuradorDataGridViewTextBoxColumn.FillWeight = 28.04658!
        Me.LliuradorDataGridViewTextBoxColumn.HeaderText = "Ordenant"
        Me.LliuradorDataGridViewTextBoxColumn.MaxInputLength = 5
        Me.LliuradorDataGridViewTextBoxColumn.Name = "LliuradorDataGridViewTextBoxColumn"
        Me.LliuradorDataGridViewTextBoxColumn.ToolTipText = "Lliurador"
        Me.LliuradorDataGridViewTextBoxColumn.Width = 55
        '
        'Ruta
        '
        Me.Ruta.DataPropertyName = "Ruta"
        Me.Ruta.FillWeight = 121.5352!
        Me.Ruta.HeaderText = "Ruta de fitxers generats"
        Me.Ruta.MaxInputLength = 255
        Me.Ruta.Name = "Ruta"
        Me.Ruta.ToolTipText = "Ruta de fitxers generats"
        Me.Ruta.Width = 120
        '
        'Examinar
        '
        Me.Examinar.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Examinar.FillWeight = 23.37215!
        Me.Examinar.HeaderText = ""
        Me.Examinar.Name = "Examinar"
        Me.Examinar.Text = "Explorar"
        Me.Examinar.ToolTipText = "Configurar ruta de fitxers generats per aquest compte"
        Me.Examinar.UseColumnTextForButtonValue = True
        Me.Examinar.Width = 50
        '
        'DGVIdEmpresa
        '
        Me.DGVIdEmpresa.DataPropertyName = "IdEmpresa"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DGVIdEmpresa.DefaultCellStyle = DataGridViewCellStyle2
        Me.DGVIdEmpresa.HeaderText = "Id empresa"
        Me.DGVIdEmpresa.Name = "DGVIdEmpresa"
        Me.DGVIdEmpresa.Visible = False
        '
        'Link
        '
        Me.Link.DataPropertyName = "Link"
        Me.Link.FillWeight = 93.48859!
        Me.Link.HeaderText = "Link"
        Me.Link.Name = "Link"
        Me.Link.Width = 54
        '
        'Logo
        '
        Me.Logo.DataPropertyName = "Logo"
        Me.Logo.FillWeight = 93.48859!
        Me.Logo.HeaderText = "Logo"
        Me.Logo.Name = "Logo"
        Me.Logo.Width = 54
        '
        'btnLogo
        '
        Me.btnLogo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.btnLogo.FillWeight = 56.68618!
        Me.btnLogo.HeaderText = ""
        Me.btnLogo.MinimumWidth = 25
        Me.btnLogo.Name = "btnLogo"
        Me.btnLogo.Width = 25
        '
        'Activat
        '
        Me.Activat.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Activat.DataPropertyName = "Activat"
        Me.Activat.FillWeight = 184.0101!
        Me.Activat.HeaderText = "Activat"
        Me.Activat.Name = "Activat"
        Me.Activat.Width = 45
        '
        'Despeses
        '
        Me.Despeses.DataPropertyName = "Despeses"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        Me.Despeses.DefaultCellStyle = DataGridViewCellStyle3
        Me.Despeses.HeaderText = "Despeses"
        Me.Despeses.MinimumWidth = 50
        Me.Despeses.Name = "Despeses"
        Me.Despeses.Width = 58
        '
        'IGI
        '
        Me.IGI.DataPropertyName = "IGI"
        Me.IGI.FillWeight = 70.0!
        Me.IGI.HeaderText = "IGI"
        Me.IGI.Name = "IGI"
        Me.IGI.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IGI.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.IGI.Width = 41
        '
        'ComptePontDebit
        '
        Me.ComptePontDebit.DataPropertyName = "ComptePontDebit"
        Me.ComptePontDebit.HeaderText = "Compte Pont Dèbit"
        Me.ComptePontDebit.MaxInputLength = 8
        Me.ComptePontDebit.Name = "ComptePontDebit"
        Me.ComptePontDebit.Width = 60
        '
        'ComptePontCredit
        '
        Me.ComptePontCredit.DataPropertyName = "ComptePontCredit"
        Me.ComptePontCredit.HeaderText = "Compte Pont Crèdit"
        Me.ComptePontCredit.MaxInputLength = 8
        Me.ComptePontCredit.Name = "ComptePontCredit"
        Me.ComptePontCredit.Width = 60
        '
        'MantenimentBancs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1267, 522)
        Me.Controls.Add(Me.TBEines)
        Me.Controls.Add(Me.BtGuardar)
        Me.Controls.Add(Me.DGVisorBancs)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "MantenimentBancs"
        Me.Text = "Bancs"
        Me.TBEines.ResumeLayout(False)
        Me.TBEines.PerformLayout()
        CType(Me.DGVisorBancs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSGralpro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DGVisorBancs As System.Windows.Forms.DataGridView
    Friend WithEvents BtGuardar As System.Windows.Forms.Button
    Friend WithEvents CodiBancDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NomBancDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdEmpresaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DSGralpro As DataSetGeneral.DatasetGral
    Friend WithEvents TBEines As System.Windows.Forms.ToolStrip
    Friend WithEvents TbtNou As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBTGuardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBTBorrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TBTRefer As System.Windows.Forms.ToolStripButton
    Friend WithEvents TbtImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents BTRefAjuda As System.Windows.Forms.ToolStripButton
    Friend WithEvents FDRutaFitxer As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ofdLogo As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PerDefecte As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents CodiBanc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGVNomBanc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Swift As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CompteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ABADataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComptePlaCompte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AjudaCompte As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents LliuradorDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ruta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Examinar As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents DGVIdEmpresa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Link As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Logo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnLogo As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Activat As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Despeses As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IGI As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ComptePontDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComptePontCredit As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
