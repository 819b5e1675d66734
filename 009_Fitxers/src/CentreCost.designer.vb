<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CentreCost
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CentreCost))
        Me.Label2 = New System.Windows.Forms.Label
        Me.Diari = New System.Windows.Forms.Label
        Me.TBEines = New System.Windows.Forms.ToolStrip
        Me.NouConcepte = New System.Windows.Forms.ToolStripButton
        Me.GuardarDiari = New System.Windows.Forms.ToolStripButton
        Me.BorrarCentreCost = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ReferConcepte = New System.Windows.Forms.ToolStripButton
        Me.TBTImprimir = New System.Windows.Forms.ToolStripButton
        Me.BTREfAjuda = New System.Windows.Forms.ToolStripButton
        Me.TxtCodi = New G2NETControls.G2TextBox
        Me.TxtDesignacio = New G2NETControls.G2TextBox
        Me.BtGuardar = New System.Windows.Forms.Button
        Me.DGVisorCC = New System.Windows.Forms.DataGridView
        Me.CodiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DesignacioDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DsCCostos = New Fitxers.DSMySql
        Me.TBEines.SuspendLayout()
        CType(Me.DGVisorCC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsCCostos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 111)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = "Descripció:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Diari
        '
        Me.Diari.AutoSize = True
        Me.Diari.Location = New System.Drawing.Point(11, 66)
        Me.Diari.Name = "Diari"
        Me.Diari.Size = New System.Drawing.Size(79, 13)
        Me.Diari.TabIndex = 32
        Me.Diari.Text = "Centre de cost:"
        Me.Diari.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBEines
        '
        Me.TBEines.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NouConcepte, Me.GuardarDiari, Me.BorrarCentreCost, Me.ToolStripSeparator1, Me.ReferConcepte, Me.TBTImprimir, Me.BTREfAjuda})
        Me.TBEines.Location = New System.Drawing.Point(0, 0)
        Me.TBEines.Name = "TBEines"
        Me.TBEines.Size = New System.Drawing.Size(434, 25)
        Me.TBEines.TabIndex = 35
        Me.TBEines.Text = "ToolStrip1"
        '
        'NouConcepte
        '
        Me.NouConcepte.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NouConcepte.Image = My.Resources.Resources.Nou
        Me.NouConcepte.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NouConcepte.Name = "NouConcepte"
        Me.NouConcepte.Size = New System.Drawing.Size(23, 22)
        Me.NouConcepte.ToolTipText = "Nou centre de cost"
        '
        'GuardarDiari
        '
        Me.GuardarDiari.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.GuardarDiari.Image = My.Resources.Resources.Diskette
        Me.GuardarDiari.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.GuardarDiari.Margin = New System.Windows.Forms.Padding(0)
        Me.GuardarDiari.Name = "GuardarDiari"
        Me.GuardarDiari.Size = New System.Drawing.Size(23, 25)
        Me.GuardarDiari.ToolTipText = "Guardar cetre de cost"
        '
        'BorrarCentreCost
        '
        Me.BorrarCentreCost.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BorrarCentreCost.Image = My.Resources.Resources.Paperera
        Me.BorrarCentreCost.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BorrarCentreCost.Name = "BorrarCentreCost"
        Me.BorrarCentreCost.Size = New System.Drawing.Size(23, 22)
        Me.BorrarCentreCost.Text = "Eliminar"
        Me.BorrarCentreCost.ToolTipText = "Eliminar centre de cost"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ReferConcepte
        '
        Me.ReferConcepte.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ReferConcepte.Image = My.Resources.Resources.Desfer
        Me.ReferConcepte.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ReferConcepte.Name = "ReferConcepte"
        Me.ReferConcepte.Size = New System.Drawing.Size(23, 22)
        Me.ReferConcepte.Text = "Restaurar dades"
        Me.ReferConcepte.ToolTipText = "Desfer canvis"
        '
        'TBTImprimir
        '
        Me.TBTImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTImprimir.Image = My.Resources.Resources.Impressora
        Me.TBTImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTImprimir.Name = "TBTImprimir"
        Me.TBTImprimir.Size = New System.Drawing.Size(23, 22)
        Me.TBTImprimir.Text = "Visualitzar/Imprimir"
        Me.TBTImprimir.ToolTipText = "Visualitzar centres de cost"
        '
        'BTREfAjuda
        '
        Me.BTREfAjuda.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BTREfAjuda.Image = My.Resources.Resources.Interrogant2_32x32
        Me.BTREfAjuda.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BTREfAjuda.Name = "BTREfAjuda"
        Me.BTREfAjuda.Size = New System.Drawing.Size(23, 22)
        Me.BTREfAjuda.Text = "ToolStripButton1"
        Me.BTREfAjuda.ToolTipText = "Ajuda centre de cost"
        '
        'TxtCodi
        '
        Me.TxtCodi.G2FiltraTecla = False
        Me.TxtCodi.G2Numeric = False
        Me.TxtCodi.G2NumeroDecimals = -1
        Me.TxtCodi.Location = New System.Drawing.Point(97, 63)
        Me.TxtCodi.MaxLength = 5
        Me.TxtCodi.Name = "TxtCodi"
        Me.TxtCodi.Size = New System.Drawing.Size(43, 20)
        Me.TxtCodi.TabIndex = 1
        '
        'TxtDesignacio
        '
        Me.TxtDesignacio.G2FiltraTecla = False
        Me.TxtDesignacio.G2Numeric = False
        Me.TxtDesignacio.G2NumeroDecimals = -1
        Me.TxtDesignacio.Location = New System.Drawing.Point(97, 108)
        Me.TxtDesignacio.MaxLength = 30
        Me.TxtDesignacio.Name = "TxtDesignacio"
        Me.TxtDesignacio.Size = New System.Drawing.Size(238, 20)
        Me.TxtDesignacio.TabIndex = 2
        '
        'BtGuardar
        '
        Me.BtGuardar.Image = My.Resources.Resources.Diskette
        Me.BtGuardar.Location = New System.Drawing.Point(341, 108)
        Me.BtGuardar.Name = "BtGuardar"
        Me.BtGuardar.Size = New System.Drawing.Size(20, 20)
        Me.BtGuardar.TabIndex = 3
        Me.BtGuardar.UseVisualStyleBackColor = True
        '
        'DGVisorCC
        '
        Me.DGVisorCC.AllowUserToAddRows = False
        Me.DGVisorCC.AllowUserToDeleteRows = False
        Me.DGVisorCC.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVisorCC.AutoGenerateColumns = False
        Me.DGVisorCC.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGVisorCC.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVisorCC.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CodiDataGridViewTextBoxColumn, Me.DesignacioDataGridViewTextBoxColumn})
        Me.DGVisorCC.DataMember = "CCostos"
        Me.DGVisorCC.DataSource = Me.DsCCostos
        Me.DGVisorCC.Location = New System.Drawing.Point(12, 158)
        Me.DGVisorCC.Name = "DGVisorCC"
        Me.DGVisorCC.ReadOnly = True
        Me.DGVisorCC.Size = New System.Drawing.Size(410, 427)
        Me.DGVisorCC.TabIndex = 34
        '
        'CodiDataGridViewTextBoxColumn
        '
        Me.CodiDataGridViewTextBoxColumn.DataPropertyName = "Codi"
        Me.CodiDataGridViewTextBoxColumn.FillWeight = 50.0!
        Me.CodiDataGridViewTextBoxColumn.HeaderText = "Centre  Cost"
        Me.CodiDataGridViewTextBoxColumn.Name = "CodiDataGridViewTextBoxColumn"
        Me.CodiDataGridViewTextBoxColumn.ReadOnly = True
        Me.CodiDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DesignacioDataGridViewTextBoxColumn
        '
        Me.DesignacioDataGridViewTextBoxColumn.DataPropertyName = "Designacio"
        Me.DesignacioDataGridViewTextBoxColumn.FillWeight = 175.0!
        Me.DesignacioDataGridViewTextBoxColumn.HeaderText = "Descripció"
        Me.DesignacioDataGridViewTextBoxColumn.Name = "DesignacioDataGridViewTextBoxColumn"
        Me.DesignacioDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DsCCostos
        '
        Me.DsCCostos.DataSetName = "DSMySql"
        Me.DsCCostos.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CentreCost
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 597)
        Me.Controls.Add(Me.BtGuardar)
        Me.Controls.Add(Me.TxtDesignacio)
        Me.Controls.Add(Me.TxtCodi)
        Me.Controls.Add(Me.TBEines)
        Me.Controls.Add(Me.DGVisorCC)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Diari)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "CentreCost"
        Me.Text = "Centres De Cost"
        Me.TBEines.ResumeLayout(False)
        Me.TBEines.PerformLayout()
        CType(Me.DGVisorCC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsCCostos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DGVisorCC As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Diari As System.Windows.Forms.Label
    Friend WithEvents TBEines As System.Windows.Forms.ToolStrip
    Friend WithEvents NouConcepte As System.Windows.Forms.ToolStripButton
    Friend WithEvents GuardarDiari As System.Windows.Forms.ToolStripButton
    Friend WithEvents BorrarCentreCost As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ReferConcepte As System.Windows.Forms.ToolStripButton
    Friend WithEvents DsCCostos As Fitxers.DSMySql
    Friend WithEvents TxtCodi As G2NETControls.G2TextBox
    Friend WithEvents TxtDesignacio As G2NETControls.G2TextBox
    Friend WithEvents TBTImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents CodiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DesignacioDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BTREfAjuda As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtGuardar As System.Windows.Forms.Button
End Class
