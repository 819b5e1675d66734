<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AjudaConceptes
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
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AjudaConceptes))
        Me.TrV = New AdvancedDataGridView.TreeGridView
        Me.CConcepte = New AdvancedDataGridView.TreeGridColumn
        Me.Descripcio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CCompte = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CDiari = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IGIValor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CTipus = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Venciments = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGVAjuda = New System.Windows.Forms.DataGridView
        Me.Clau = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Concepte = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TipusDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CompteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CadenaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VencimentDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DiariDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ObligatoriDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DsConceptes = New EntradaApunts.DsMajor
        CType(Me.TrV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVAjuda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsConceptes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TrV
        '
        Me.TrV.AllowUserToAddRows = False
        Me.TrV.AllowUserToDeleteRows = False
        Me.TrV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TrV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.TrV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CConcepte, Me.Descripcio, Me.CCompte, Me.CDiari, Me.IGIValor, Me.CTipus, Me.Venciments})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TrV.DefaultCellStyle = DataGridViewCellStyle6
        Me.TrV.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.TrV.ImageList = Nothing
        Me.TrV.Location = New System.Drawing.Point(12, 12)
        Me.TrV.MultiSelect = False
        Me.TrV.Name = "TrV"
        Me.TrV.ReadOnly = True
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TrV.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.TrV.RowHeadersVisible = False
        Me.TrV.Size = New System.Drawing.Size(914, 324)
        Me.TrV.TabIndex = 45
        Me.TrV.TabStop = False
        '
        'CConcepte
        '
        Me.CConcepte.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CConcepte.DefaultCellStyle = DataGridViewCellStyle2
        Me.CConcepte.DefaultNodeImage = Nothing
        Me.CConcepte.FillWeight = 38.54248!
        Me.CConcepte.HeaderText = "Clau"
        Me.CConcepte.Name = "CConcepte"
        Me.CConcepte.ReadOnly = True
        Me.CConcepte.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Descripcio
        '
        Me.Descripcio.FillWeight = 52.55792!
        Me.Descripcio.HeaderText = "Descripcio"
        Me.Descripcio.Name = "Descripcio"
        Me.Descripcio.ReadOnly = True
        Me.Descripcio.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CCompte
        '
        Me.CCompte.FillWeight = 17.51931!
        Me.CCompte.HeaderText = "Compte"
        Me.CCompte.Name = "CCompte"
        Me.CCompte.ReadOnly = True
        Me.CCompte.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CDiari
        '
        Me.CDiari.FillWeight = 24.30977!
        Me.CDiari.HeaderText = "Diari"
        Me.CDiari.Name = "CDiari"
        Me.CDiari.ReadOnly = True
        Me.CDiari.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CDiari.Visible = False
        '
        'IGIValor
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.IGIValor.DefaultCellStyle = DataGridViewCellStyle3
        Me.IGIValor.FillWeight = 15.0!
        Me.IGIValor.HeaderText = "% IGI"
        Me.IGIValor.Name = "IGIValor"
        Me.IGIValor.ReadOnly = True
        Me.IGIValor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CTipus
        '
        Me.CTipus.FillWeight = 17.51931!
        Me.CTipus.HeaderText = "Tipus"
        Me.CTipus.Name = "CTipus"
        Me.CTipus.ReadOnly = True
        Me.CTipus.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Venciments
        '
        Me.Venciments.FillWeight = 29.30235!
        Me.Venciments.HeaderText = "Tipus venciment"
        Me.Venciments.Name = "Venciments"
        Me.Venciments.ReadOnly = True
        Me.Venciments.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DGVAjuda
        '
        Me.DGVAjuda.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVAjuda.AutoGenerateColumns = False
        Me.DGVAjuda.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVAjuda.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Clau, Me.Concepte, Me.TipusDataGridViewTextBoxColumn, Me.CompteDataGridViewTextBoxColumn, Me.CadenaDataGridViewTextBoxColumn, Me.VencimentDataGridViewTextBoxColumn, Me.DiariDataGridViewTextBoxColumn, Me.ObligatoriDataGridViewTextBoxColumn})
        Me.DGVAjuda.DataMember = "Conceptes"
        Me.DGVAjuda.DataSource = Me.DsConceptes
        Me.DGVAjuda.Location = New System.Drawing.Point(12, 212)
        Me.DGVAjuda.Name = "DGVAjuda"
        Me.DGVAjuda.ReadOnly = True
        Me.DGVAjuda.Size = New System.Drawing.Size(385, 124)
        Me.DGVAjuda.TabIndex = 0
        Me.DGVAjuda.Visible = False
        '
        'Clau
        '
        Me.Clau.DataPropertyName = "Clau"
        Me.Clau.HeaderText = "Concepte"
        Me.Clau.Name = "Clau"
        Me.Clau.ReadOnly = True
        Me.Clau.Width = 30
        '
        'Concepte
        '
        Me.Concepte.DataPropertyName = "Concepte"
        Me.Concepte.HeaderText = "Descripció"
        Me.Concepte.Name = "Concepte"
        Me.Concepte.ReadOnly = True
        Me.Concepte.Width = 320
        '
        'TipusDataGridViewTextBoxColumn
        '
        Me.TipusDataGridViewTextBoxColumn.DataPropertyName = "Tipus"
        Me.TipusDataGridViewTextBoxColumn.HeaderText = "Tipus"
        Me.TipusDataGridViewTextBoxColumn.Name = "TipusDataGridViewTextBoxColumn"
        Me.TipusDataGridViewTextBoxColumn.ReadOnly = True
        '
        'CompteDataGridViewTextBoxColumn
        '
        Me.CompteDataGridViewTextBoxColumn.DataPropertyName = "Compte"
        Me.CompteDataGridViewTextBoxColumn.HeaderText = "Compte"
        Me.CompteDataGridViewTextBoxColumn.Name = "CompteDataGridViewTextBoxColumn"
        Me.CompteDataGridViewTextBoxColumn.ReadOnly = True
        '
        'CadenaDataGridViewTextBoxColumn
        '
        Me.CadenaDataGridViewTextBoxColumn.DataPropertyName = "Cadena"
        Me.CadenaDataGridViewTextBoxColumn.HeaderText = "Cadena"
        Me.CadenaDataGridViewTextBoxColumn.Name = "CadenaDataGridViewTextBoxColumn"
        Me.CadenaDataGridViewTextBoxColumn.ReadOnly = True
        '
        'VencimentDataGridViewTextBoxColumn
        '
        Me.VencimentDataGridViewTextBoxColumn.DataPropertyName = "Venciment"
        Me.VencimentDataGridViewTextBoxColumn.HeaderText = "Venciment"
        Me.VencimentDataGridViewTextBoxColumn.Name = "VencimentDataGridViewTextBoxColumn"
        Me.VencimentDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DiariDataGridViewTextBoxColumn
        '
        Me.DiariDataGridViewTextBoxColumn.DataPropertyName = "Diari"
        Me.DiariDataGridViewTextBoxColumn.HeaderText = "Diari"
        Me.DiariDataGridViewTextBoxColumn.Name = "DiariDataGridViewTextBoxColumn"
        Me.DiariDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ObligatoriDataGridViewTextBoxColumn
        '
        Me.ObligatoriDataGridViewTextBoxColumn.DataPropertyName = "Obligatori"
        Me.ObligatoriDataGridViewTextBoxColumn.HeaderText = "Obligatori"
        Me.ObligatoriDataGridViewTextBoxColumn.Name = "ObligatoriDataGridViewTextBoxColumn"
        Me.ObligatoriDataGridViewTextBoxColumn.ReadOnly = True
        Me.ObligatoriDataGridViewTextBoxColumn.Visible = False
        '
        'DsConceptes
        '
        Me.DsConceptes.DataSetName = "DsMajor"
        Me.DsConceptes.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'AjudaConceptes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(938, 348)
        Me.Controls.Add(Me.TrV)
        Me.Controls.Add(Me.DGVAjuda)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "AjudaConceptes"
        Me.Text = "AjudaConceptes"
        CType(Me.TrV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVAjuda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsConceptes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DGVAjuda As System.Windows.Forms.DataGridView
    Friend WithEvents DsConceptes As EntradaApunts.DsMajor
    Friend WithEvents Clau As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Concepte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipusDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CompteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CadenaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VencimentDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DiariDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImportsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ObligatoriDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TrV As AdvancedDataGridView.TreeGridView
    Friend WithEvents CConcepte As AdvancedDataGridView.TreeGridColumn
    Friend WithEvents Descripcio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CCompte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CDiari As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IGIValor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CTipus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Venciments As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
