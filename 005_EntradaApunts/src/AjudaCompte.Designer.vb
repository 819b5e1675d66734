<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AjudaCompte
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AjudaCompte))
        Me.TrVComptes = New AdvancedDataGridView.TreeGridView
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.DGVAjuda = New System.Windows.Forms.DataGridView
        Me.Compte = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Designacio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CompteSuperiorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MultiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ActiuDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AdrecaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PoblacioDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BancDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DsPlaCompte = New DsMajor
        Me.CCompte = New AdvancedDataGridView.TreeGridColumn
        Me.CDescripcio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CEstat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CMultidivisa = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.TrVComptes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVAjuda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsPlaCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TrVComptes
        '
        Me.TrVComptes.AllowUserToAddRows = False
        Me.TrVComptes.AllowUserToDeleteRows = False
        Me.TrVComptes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TrVComptes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CCompte, Me.CDescripcio, Me.CEstat, Me.CMultidivisa})
        Me.TrVComptes.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.TrVComptes.ImageList = Nothing
        Me.TrVComptes.Location = New System.Drawing.Point(12, 25)
        Me.TrVComptes.MultiSelect = False
        Me.TrVComptes.Name = "TrVComptes"
        Me.TrVComptes.RowHeadersVisible = False
        Me.TrVComptes.Size = New System.Drawing.Size(581, 566)
        Me.TrVComptes.TabIndex = 195
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(552, 13)
        Me.Label1.TabIndex = 196
        Me.Label1.Text = "Per seleccionar: ratolí o barra d'espai.                                                    Per tancar:      o Esc"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.X
        Me.PictureBox1.InitialImage = My.Resources.Resources.X
        Me.PictureBox1.Location = New System.Drawing.Point(508, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 197
        Me.PictureBox1.TabStop = False
        '
        'DGVAjuda
        '
        Me.DGVAjuda.AllowUserToAddRows = False
        Me.DGVAjuda.AllowUserToDeleteRows = False
        Me.DGVAjuda.AllowUserToResizeColumns = False
        Me.DGVAjuda.AllowUserToResizeRows = False
        Me.DGVAjuda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVAjuda.AutoGenerateColumns = False
        Me.DGVAjuda.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVAjuda.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Compte, Me.Designacio, Me.CompteSuperiorDataGridViewTextBoxColumn, Me.MultiDataGridViewTextBoxColumn, Me.ActiuDataGridViewTextBoxColumn, Me.AdrecaDataGridViewTextBoxColumn, Me.PoblacioDataGridViewTextBoxColumn, Me.BancDataGridViewTextBoxColumn})
        Me.DGVAjuda.DataMember = "PlaCompteTemp"
        Me.DGVAjuda.DataSource = Me.DsPlaCompte
        Me.DGVAjuda.Location = New System.Drawing.Point(12, 168)
        Me.DGVAjuda.Name = "DGVAjuda"
        Me.DGVAjuda.ReadOnly = True
        Me.DGVAjuda.RowHeadersVisible = False
        Me.DGVAjuda.Size = New System.Drawing.Size(581, 71)
        Me.DGVAjuda.TabIndex = 194
        Me.DGVAjuda.Visible = False
        '
        'Compte
        '
        Me.Compte.DataPropertyName = "Compte"
        Me.Compte.HeaderText = "Compte"
        Me.Compte.Name = "Compte"
        Me.Compte.ReadOnly = True
        Me.Compte.Width = 110
        '
        'Designacio
        '
        Me.Designacio.DataPropertyName = "Designacio"
        Me.Designacio.HeaderText = "Descripció"
        Me.Designacio.Name = "Designacio"
        Me.Designacio.ReadOnly = True
        Me.Designacio.Width = 320
        '
        'CompteSuperiorDataGridViewTextBoxColumn
        '
        Me.CompteSuperiorDataGridViewTextBoxColumn.DataPropertyName = "CompteSuperior"
        Me.CompteSuperiorDataGridViewTextBoxColumn.HeaderText = "Compte Superior"
        Me.CompteSuperiorDataGridViewTextBoxColumn.Name = "CompteSuperiorDataGridViewTextBoxColumn"
        Me.CompteSuperiorDataGridViewTextBoxColumn.ReadOnly = True
        Me.CompteSuperiorDataGridViewTextBoxColumn.Width = 110
        '
        'MultiDataGridViewTextBoxColumn
        '
        Me.MultiDataGridViewTextBoxColumn.DataPropertyName = "Multi"
        Me.MultiDataGridViewTextBoxColumn.HeaderText = "Multi"
        Me.MultiDataGridViewTextBoxColumn.Name = "MultiDataGridViewTextBoxColumn"
        Me.MultiDataGridViewTextBoxColumn.ReadOnly = True
        Me.MultiDataGridViewTextBoxColumn.Visible = False
        '
        'ActiuDataGridViewTextBoxColumn
        '
        Me.ActiuDataGridViewTextBoxColumn.DataPropertyName = "Actiu"
        Me.ActiuDataGridViewTextBoxColumn.HeaderText = "Actiu"
        Me.ActiuDataGridViewTextBoxColumn.Name = "ActiuDataGridViewTextBoxColumn"
        Me.ActiuDataGridViewTextBoxColumn.ReadOnly = True
        Me.ActiuDataGridViewTextBoxColumn.Visible = False
        '
        'AdrecaDataGridViewTextBoxColumn
        '
        Me.AdrecaDataGridViewTextBoxColumn.DataPropertyName = "Adreca"
        Me.AdrecaDataGridViewTextBoxColumn.HeaderText = "Adreca"
        Me.AdrecaDataGridViewTextBoxColumn.Name = "AdrecaDataGridViewTextBoxColumn"
        Me.AdrecaDataGridViewTextBoxColumn.ReadOnly = True
        Me.AdrecaDataGridViewTextBoxColumn.Visible = False
        '
        'PoblacioDataGridViewTextBoxColumn
        '
        Me.PoblacioDataGridViewTextBoxColumn.DataPropertyName = "Poblacio"
        Me.PoblacioDataGridViewTextBoxColumn.HeaderText = "Poblacio"
        Me.PoblacioDataGridViewTextBoxColumn.Name = "PoblacioDataGridViewTextBoxColumn"
        Me.PoblacioDataGridViewTextBoxColumn.ReadOnly = True
        Me.PoblacioDataGridViewTextBoxColumn.Visible = False
        '
        'BancDataGridViewTextBoxColumn
        '
        Me.BancDataGridViewTextBoxColumn.DataPropertyName = "Banc"
        Me.BancDataGridViewTextBoxColumn.HeaderText = "Banc"
        Me.BancDataGridViewTextBoxColumn.Name = "BancDataGridViewTextBoxColumn"
        Me.BancDataGridViewTextBoxColumn.ReadOnly = True
        Me.BancDataGridViewTextBoxColumn.Visible = False
        '
        'DsPlaCompte
        '
        Me.DsPlaCompte.DataSetName = "DsMajor"
        Me.DsPlaCompte.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CCompte
        '
        Me.CCompte.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CCompte.DefaultCellStyle = DataGridViewCellStyle1
        Me.CCompte.DefaultNodeImage = Nothing
        Me.CCompte.FillWeight = 140.0!
        Me.CCompte.HeaderText = "Compte"
        Me.CCompte.MinimumWidth = 130
        Me.CCompte.Name = "CCompte"
        Me.CCompte.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CCompte.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CDescripcio
        '
        Me.CDescripcio.HeaderText = "Descripcio"
        Me.CDescripcio.MinimumWidth = 350
        Me.CDescripcio.Name = "CDescripcio"
        Me.CDescripcio.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CDescripcio.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CDescripcio.Width = 350
        '
        'CEstat
        '
        Me.CEstat.HeaderText = "Estat"
        Me.CEstat.Name = "CEstat"
        Me.CEstat.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CEstat.Visible = False
        Me.CEstat.Width = 74
        '
        'CMultidivisa
        '
        Me.CMultidivisa.HeaderText = "Multidivisa"
        Me.CMultidivisa.Name = "CMultidivisa"
        Me.CMultidivisa.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CMultidivisa.Visible = False
        Me.CMultidivisa.Width = 74
        '
        'AjudaCompte
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(605, 603)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TrVComptes)
        Me.Controls.Add(Me.DGVAjuda)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "AjudaCompte"
        Me.Text = "Ajuda Compte"
        CType(Me.TrVComptes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVAjuda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsPlaCompte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DGVAjuda As System.Windows.Forms.DataGridView
    Friend WithEvents DsPlaCompte As DsMajor
    Friend WithEvents Compte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Designacio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CompteSuperiorDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MultiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ActiuDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DebitDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CreditDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AdrecaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PoblacioDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BancDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TrVComptes As AdvancedDataGridView.TreeGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents CCompte As AdvancedDataGridView.TreeGridColumn
    Friend WithEvents CDescripcio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CEstat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CMultidivisa As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
