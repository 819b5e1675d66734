<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VisorExtractes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VisorExtractes))
        Me.GB = New System.Windows.Forms.GroupBox
        Me.TxtOp = New G2NETControls.G2TextBox
        Me.TxtImportMin = New G2NETControls.G2TextBox
        Me.TxtCompte = New G2NETControls.G2TextBox
        Me.TxtImportMax = New G2NETControls.G2TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.LtxtCompte = New System.Windows.Forms.Label
        Me.btBuscar = New System.Windows.Forms.Button
        Me.LtxtImport = New System.Windows.Forms.Label
        Me.Ltxtop = New System.Windows.Forms.Label
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.TBTNou = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.TbtImprimir = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.DGVExtractes = New System.Windows.Forms.DataGridView
        Me.Operacio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Apunt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DatesDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CompteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DescCompteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MonedaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ClauDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ConcepteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DebitDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CreditDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VencimentDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EstatOperacioDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UsuariDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CentreCostDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ConciliatDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ImportDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CanviDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DsVisor = New EntradaApunts.DsMajor
        Me.GB.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DGVExtractes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsVisor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GB
        '
        Me.GB.Controls.Add(Me.TxtOp)
        Me.GB.Controls.Add(Me.TxtImportMin)
        Me.GB.Controls.Add(Me.TxtCompte)
        Me.GB.Controls.Add(Me.TxtImportMax)
        Me.GB.Controls.Add(Me.Label1)
        Me.GB.Controls.Add(Me.LtxtCompte)
        Me.GB.Controls.Add(Me.btBuscar)
        Me.GB.Controls.Add(Me.LtxtImport)
        Me.GB.Controls.Add(Me.Ltxtop)
        Me.GB.Location = New System.Drawing.Point(12, 45)
        Me.GB.Name = "GB"
        Me.GB.Size = New System.Drawing.Size(423, 174)
        Me.GB.TabIndex = 1
        Me.GB.TabStop = False
        Me.GB.Text = "Buscar una operació"
        '
        'TxtOp
        '
        Me.TxtOp.G2FiltraTecla = False
        Me.TxtOp.G2Numeric = False
        Me.TxtOp.G2NumeroDecimals = -1
        Me.TxtOp.Location = New System.Drawing.Point(84, 104)
        Me.TxtOp.Name = "TxtOp"
        Me.TxtOp.Size = New System.Drawing.Size(116, 20)
        Me.TxtOp.TabIndex = 4
        Me.TxtOp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtImportMin
        '
        Me.TxtImportMin.G2FiltraTecla = False
        Me.TxtImportMin.G2Numeric = False
        Me.TxtImportMin.G2NumeroDecimals = -1
        Me.TxtImportMin.Location = New System.Drawing.Point(84, 70)
        Me.TxtImportMin.MaxLength = 14
        Me.TxtImportMin.Name = "TxtImportMin"
        Me.TxtImportMin.Size = New System.Drawing.Size(116, 20)
        Me.TxtImportMin.TabIndex = 2
        Me.TxtImportMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCompte
        '
        Me.TxtCompte.G2FiltraTecla = False
        Me.TxtCompte.G2Numeric = False
        Me.TxtCompte.G2NumeroDecimals = -1
        Me.TxtCompte.Location = New System.Drawing.Point(84, 39)
        Me.TxtCompte.MaxLength = 8
        Me.TxtCompte.Name = "TxtCompte"
        Me.TxtCompte.Size = New System.Drawing.Size(116, 20)
        Me.TxtCompte.TabIndex = 1
        Me.TxtCompte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtImportMax
        '
        Me.TxtImportMax.G2FiltraTecla = False
        Me.TxtImportMax.G2Numeric = False
        Me.TxtImportMax.G2NumeroDecimals = -1
        Me.TxtImportMax.Location = New System.Drawing.Point(289, 69)
        Me.TxtImportMax.Name = "TxtImportMax"
        Me.TxtImportMax.Size = New System.Drawing.Size(116, 20)
        Me.TxtImportMax.TabIndex = 3
        Me.TxtImportMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(215, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Import Màxim"
        '
        'LtxtCompte
        '
        Me.LtxtCompte.AutoSize = True
        Me.LtxtCompte.Location = New System.Drawing.Point(6, 42)
        Me.LtxtCompte.Name = "LtxtCompte"
        Me.LtxtCompte.Size = New System.Drawing.Size(43, 13)
        Me.LtxtCompte.TabIndex = 6
        Me.LtxtCompte.Text = "Compte"
        '
        'btBuscar
        '
        Me.btBuscar.Location = New System.Drawing.Point(6, 139)
        Me.btBuscar.Name = "btBuscar"
        Me.btBuscar.Size = New System.Drawing.Size(169, 23)
        Me.btBuscar.TabIndex = 4
        Me.btBuscar.Text = "Buscar"
        Me.btBuscar.UseVisualStyleBackColor = True
        '
        'LtxtImport
        '
        Me.LtxtImport.AutoSize = True
        Me.LtxtImport.Location = New System.Drawing.Point(3, 72)
        Me.LtxtImport.Name = "LtxtImport"
        Me.LtxtImport.Size = New System.Drawing.Size(68, 13)
        Me.LtxtImport.TabIndex = 3
        Me.LtxtImport.Text = "Import Mínim"
        '
        'Ltxtop
        '
        Me.Ltxtop.AutoSize = True
        Me.Ltxtop.Location = New System.Drawing.Point(3, 104)
        Me.Ltxtop.Name = "Ltxtop"
        Me.Ltxtop.Size = New System.Drawing.Size(50, 13)
        Me.Ltxtop.TabIndex = 1
        Me.Ltxtop.Text = "Operació"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TBTNou, Me.ToolStripButton2, Me.TbtImprimir, Me.ToolStripSeparator1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(592, 25)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TBTNou
        '
        Me.TBTNou.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTNou.Image = CType(resources.GetObject("TBTNou.Image"), System.Drawing.Image)
        Me.TBTNou.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTNou.Name = "TBTNou"
        Me.TBTNou.Size = New System.Drawing.Size(23, 22)
        Me.TBTNou.Text = "ToolStripButton1"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "ToolStripButton2"
        '
        'TbtImprimir
        '
        Me.TbtImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TbtImprimir.Image = My.Resources.Resources.Impressora
        Me.TbtImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TbtImprimir.Name = "TbtImprimir"
        Me.TbtImprimir.Size = New System.Drawing.Size(23, 22)
        Me.TbtImprimir.Text = "ToolStripButton3"
        Me.TbtImprimir.ToolTipText = "Imprimir"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'DGVExtractes
        '
        Me.DGVExtractes.AllowUserToAddRows = False
        Me.DGVExtractes.AllowUserToDeleteRows = False
        Me.DGVExtractes.AllowUserToResizeColumns = False
        Me.DGVExtractes.AllowUserToResizeRows = False
        Me.DGVExtractes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVExtractes.AutoGenerateColumns = False
        Me.DGVExtractes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVExtractes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Operacio, Me.Apunt, Me.DatesDataGridViewTextBoxColumn, Me.CompteDataGridViewTextBoxColumn, Me.DescCompteDataGridViewTextBoxColumn, Me.MonedaDataGridViewTextBoxColumn, Me.ClauDataGridViewTextBoxColumn, Me.ConcepteDataGridViewTextBoxColumn, Me.DebitDataGridViewTextBoxColumn, Me.CreditDataGridViewTextBoxColumn, Me.VencimentDataGridViewTextBoxColumn, Me.EstatOperacioDataGridViewTextBoxColumn, Me.UsuariDataGridViewTextBoxColumn, Me.CentreCostDataGridViewTextBoxColumn, Me.IdDataGridViewTextBoxColumn, Me.ConciliatDataGridViewTextBoxColumn, Me.ImportDataGridViewTextBoxColumn, Me.CanviDataGridViewTextBoxColumn})
        Me.DGVExtractes.DataMember = "LlibreMajor"
        Me.DGVExtractes.DataSource = Me.DsVisor
        Me.DGVExtractes.Location = New System.Drawing.Point(12, 225)
        Me.DGVExtractes.Name = "DGVExtractes"
        Me.DGVExtractes.ReadOnly = True
        Me.DGVExtractes.Size = New System.Drawing.Size(568, 338)
        Me.DGVExtractes.TabIndex = 0
        '
        'Operacio
        '
        Me.Operacio.DataPropertyName = "Operacio"
        Me.Operacio.HeaderText = "Operacio"
        Me.Operacio.Name = "Operacio"
        Me.Operacio.ReadOnly = True
        '
        'Apunt
        '
        Me.Apunt.DataPropertyName = "Apunt"
        Me.Apunt.HeaderText = "Apunt"
        Me.Apunt.Name = "Apunt"
        Me.Apunt.ReadOnly = True
        Me.Apunt.Width = 50
        '
        'DatesDataGridViewTextBoxColumn
        '
        Me.DatesDataGridViewTextBoxColumn.DataPropertyName = "Dates"
        Me.DatesDataGridViewTextBoxColumn.HeaderText = "Data"
        Me.DatesDataGridViewTextBoxColumn.Name = "DatesDataGridViewTextBoxColumn"
        Me.DatesDataGridViewTextBoxColumn.ReadOnly = True
        Me.DatesDataGridViewTextBoxColumn.Width = 85
        '
        'CompteDataGridViewTextBoxColumn
        '
        Me.CompteDataGridViewTextBoxColumn.DataPropertyName = "Compte"
        Me.CompteDataGridViewTextBoxColumn.HeaderText = "Compte"
        Me.CompteDataGridViewTextBoxColumn.Name = "CompteDataGridViewTextBoxColumn"
        Me.CompteDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DescCompteDataGridViewTextBoxColumn
        '
        Me.DescCompteDataGridViewTextBoxColumn.DataPropertyName = "DescCompte"
        Me.DescCompteDataGridViewTextBoxColumn.HeaderText = ""
        Me.DescCompteDataGridViewTextBoxColumn.Name = "DescCompteDataGridViewTextBoxColumn"
        Me.DescCompteDataGridViewTextBoxColumn.ReadOnly = True
        Me.DescCompteDataGridViewTextBoxColumn.Width = 320
        '
        'MonedaDataGridViewTextBoxColumn
        '
        Me.MonedaDataGridViewTextBoxColumn.DataPropertyName = "Moneda"
        Me.MonedaDataGridViewTextBoxColumn.HeaderText = "Moneda"
        Me.MonedaDataGridViewTextBoxColumn.Name = "MonedaDataGridViewTextBoxColumn"
        Me.MonedaDataGridViewTextBoxColumn.ReadOnly = True
        Me.MonedaDataGridViewTextBoxColumn.Width = 50
        '
        'ClauDataGridViewTextBoxColumn
        '
        Me.ClauDataGridViewTextBoxColumn.DataPropertyName = "Clau"
        Me.ClauDataGridViewTextBoxColumn.HeaderText = "Clau"
        Me.ClauDataGridViewTextBoxColumn.Name = "ClauDataGridViewTextBoxColumn"
        Me.ClauDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ConcepteDataGridViewTextBoxColumn
        '
        Me.ConcepteDataGridViewTextBoxColumn.DataPropertyName = "Concepte"
        Me.ConcepteDataGridViewTextBoxColumn.HeaderText = "Concepte"
        Me.ConcepteDataGridViewTextBoxColumn.Name = "ConcepteDataGridViewTextBoxColumn"
        Me.ConcepteDataGridViewTextBoxColumn.ReadOnly = True
        Me.ConcepteDataGridViewTextBoxColumn.Width = 320
        '
        'DebitDataGridViewTextBoxColumn
        '
        Me.DebitDataGridViewTextBoxColumn.DataPropertyName = "Debit"
        Me.DebitDataGridViewTextBoxColumn.HeaderText = "Debit"
        Me.DebitDataGridViewTextBoxColumn.Name = "DebitDataGridViewTextBoxColumn"
        Me.DebitDataGridViewTextBoxColumn.ReadOnly = True
        Me.DebitDataGridViewTextBoxColumn.Width = 110
        '
        'CreditDataGridViewTextBoxColumn
        '
        Me.CreditDataGridViewTextBoxColumn.DataPropertyName = "Credit"
        Me.CreditDataGridViewTextBoxColumn.HeaderText = "Credit"
        Me.CreditDataGridViewTextBoxColumn.Name = "CreditDataGridViewTextBoxColumn"
        Me.CreditDataGridViewTextBoxColumn.ReadOnly = True
        Me.CreditDataGridViewTextBoxColumn.Width = 110
        '
        'VencimentDataGridViewTextBoxColumn
        '
        Me.VencimentDataGridViewTextBoxColumn.DataPropertyName = "Venciment"
        Me.VencimentDataGridViewTextBoxColumn.HeaderText = "Venciment"
        Me.VencimentDataGridViewTextBoxColumn.Name = "VencimentDataGridViewTextBoxColumn"
        Me.VencimentDataGridViewTextBoxColumn.ReadOnly = True
        Me.VencimentDataGridViewTextBoxColumn.Visible = False
        '
        'EstatOperacioDataGridViewTextBoxColumn
        '
        Me.EstatOperacioDataGridViewTextBoxColumn.DataPropertyName = "EstatOperacio"
        Me.EstatOperacioDataGridViewTextBoxColumn.HeaderText = "EstatOperacio"
        Me.EstatOperacioDataGridViewTextBoxColumn.Name = "EstatOperacioDataGridViewTextBoxColumn"
        Me.EstatOperacioDataGridViewTextBoxColumn.ReadOnly = True
        Me.EstatOperacioDataGridViewTextBoxColumn.Visible = False
        '
        'UsuariDataGridViewTextBoxColumn
        '
        Me.UsuariDataGridViewTextBoxColumn.DataPropertyName = "Usuari"
        Me.UsuariDataGridViewTextBoxColumn.HeaderText = "Usuari"
        Me.UsuariDataGridViewTextBoxColumn.Name = "UsuariDataGridViewTextBoxColumn"
        Me.UsuariDataGridViewTextBoxColumn.ReadOnly = True
        Me.UsuariDataGridViewTextBoxColumn.Visible = False
        '
        'CentreCostDataGridViewTextBoxColumn
        '
        Me.CentreCostDataGridViewTextBoxColumn.DataPropertyName = "CentreCost"
        Me.CentreCostDataGridViewTextBoxColumn.HeaderText = "CentreCost"
        Me.CentreCostDataGridViewTextBoxColumn.Name = "CentreCostDataGridViewTextBoxColumn"
        Me.CentreCostDataGridViewTextBoxColumn.ReadOnly = True
        Me.CentreCostDataGridViewTextBoxColumn.Visible = False
        '
        'IdDataGridViewTextBoxColumn
        '
        Me.IdDataGridViewTextBoxColumn.DataPropertyName = "id"
        Me.IdDataGridViewTextBoxColumn.HeaderText = "id"
        Me.IdDataGridViewTextBoxColumn.Name = "IdDataGridViewTextBoxColumn"
        Me.IdDataGridViewTextBoxColumn.ReadOnly = True
        Me.IdDataGridViewTextBoxColumn.Visible = False
        '
        'ConciliatDataGridViewTextBoxColumn
        '
        Me.ConciliatDataGridViewTextBoxColumn.DataPropertyName = "Conciliat"
        Me.ConciliatDataGridViewTextBoxColumn.HeaderText = "Conciliat"
        Me.ConciliatDataGridViewTextBoxColumn.Name = "ConciliatDataGridViewTextBoxColumn"
        Me.ConciliatDataGridViewTextBoxColumn.ReadOnly = True
        Me.ConciliatDataGridViewTextBoxColumn.Visible = False
        '
        'ImportDataGridViewTextBoxColumn
        '
        Me.ImportDataGridViewTextBoxColumn.DataPropertyName = "Import"
        Me.ImportDataGridViewTextBoxColumn.HeaderText = "Import"
        Me.ImportDataGridViewTextBoxColumn.Name = "ImportDataGridViewTextBoxColumn"
        Me.ImportDataGridViewTextBoxColumn.ReadOnly = True
        Me.ImportDataGridViewTextBoxColumn.Visible = False
        '
        'CanviDataGridViewTextBoxColumn
        '
        Me.CanviDataGridViewTextBoxColumn.DataPropertyName = "Canvi"
        Me.CanviDataGridViewTextBoxColumn.HeaderText = "Canvi"
        Me.CanviDataGridViewTextBoxColumn.Name = "CanviDataGridViewTextBoxColumn"
        Me.CanviDataGridViewTextBoxColumn.ReadOnly = True
        Me.CanviDataGridViewTextBoxColumn.Visible = False
        '
        'DsVisor
        '
        Me.DsVisor.DataSetName = "DsMajor"
        Me.DsVisor.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'VisorExtractes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(592, 575)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.GB)
        Me.Controls.Add(Me.DGVExtractes)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "VisorExtractes"
        Me.Text = "Visor Extractes"
        Me.GB.ResumeLayout(False)
        Me.GB.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.DGVExtractes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsVisor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DGVExtractes As System.Windows.Forms.DataGridView
    Friend WithEvents DsVisor As EntradaApunts.DsMajor
    Friend WithEvents GB As System.Windows.Forms.GroupBox
    Friend WithEvents Ltxtop As System.Windows.Forms.Label
    Friend WithEvents LtxtImport As System.Windows.Forms.Label
    Friend WithEvents btBuscar As System.Windows.Forms.Button
    Friend WithEvents LtxtCompte As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TBTNou As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TbtImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Operacio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Apunt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DatesDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CompteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescCompteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MonedaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClauDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ConcepteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DebitDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CreditDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VencimentDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EstatOperacioDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UsuariDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExerciciDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CentreCostDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ConciliatDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImportDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CanviDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtImportMax As G2NETControls.G2TextBox
    Friend WithEvents TxtOp As G2NETControls.G2TextBox
    Friend WithEvents TxtImportMin As G2NETControls.G2TextBox
    Friend WithEvents TxtCompte As G2NETControls.G2TextBox
End Class
