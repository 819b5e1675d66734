<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecuperacioPredefinida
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecuperacioPredefinida))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.TBTNou = New System.Windows.Forms.ToolStripButton
        Me.TBTRecuperarOp = New System.Windows.Forms.ToolStripButton
        Me.BtRefAjuda = New System.Windows.Forms.ToolStripButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Dates = New System.Windows.Forms.DateTimePicker
        Me.BTOk = New System.Windows.Forms.Button
        Me.DgOperacions = New System.Windows.Forms.DataGridView
        Me.Operacio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Apunt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Clau = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Concepte = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Compte = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DescCompte = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Moneda = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Venciment = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Canvi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EstatOperacio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Usuari = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CentreCost = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Conciliat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Import = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataMin = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Data = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DsGral = New DsMajor
        Me.DsGralTemp = New DsMajor
        Me.DsGralMajor = New DsMajor
        Me.CBRecuperarOperacions = New System.Windows.Forms.CheckBox
        Me.CbRecuperarAmortitzacions = New System.Windows.Forms.CheckBox
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DgOperacions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsGral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsGralTemp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsGralMajor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TBTNou, Me.TBTRecuperarOp, Me.BtRefAjuda})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(283, 25)
        Me.ToolStrip1.TabIndex = 0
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
        Me.TBTNou.ToolTipText = "Nateja"
        Me.TBTNou.Visible = False
        '
        'TBTRecuperarOp
        '
        Me.TBTRecuperarOp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTRecuperarOp.Image = My.Resources.Resources.execute
        Me.TBTRecuperarOp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTRecuperarOp.Name = "TBTRecuperarOp"
        Me.TBTRecuperarOp.Size = New System.Drawing.Size(23, 22)
        Me.TBTRecuperarOp.Text = "ToolStripButton2"
        Me.TBTRecuperarOp.ToolTipText = "Recuperar operacions"
        '
        'BtRefAjuda
        '
        Me.BtRefAjuda.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtRefAjuda.Image = My.Resources.Resources.Interrogant2_32x32
        Me.BtRefAjuda.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtRefAjuda.Name = "BtRefAjuda"
        Me.BtRefAjuda.Size = New System.Drawing.Size(23, 22)
        Me.BtRefAjuda.Text = "Ajuda recuperació"
        Me.BtRefAjuda.ToolTipText = "Ajuda recuperació"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(22, 92)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Data"
        '
        'Dates
        '
        Me.Dates.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dates.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dates.Location = New System.Drawing.Point(69, 89)
        Me.Dates.Name = "Dates"
        Me.Dates.Size = New System.Drawing.Size(97, 22)
        Me.Dates.TabIndex = 3
        '
        'BTOk
        '
        Me.BTOk.Location = New System.Drawing.Point(190, 88)
        Me.BTOk.Name = "BTOk"
        Me.BTOk.Size = New System.Drawing.Size(75, 23)
        Me.BTOk.TabIndex = 4
        Me.BTOk.Text = "&Recuperar"
        Me.BTOk.UseVisualStyleBackColor = True
        '
        'DgOperacions
        '
        Me.DgOperacions.AllowUserToAddRows = False
        Me.DgOperacions.AllowUserToDeleteRows = False
        Me.DgOperacions.AllowUserToResizeRows = False
        Me.DgOperacions.AutoGenerateColumns = False
        Me.DgOperacions.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgOperacions.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Operacio, Me.Apunt, Me.Clau, Me.Concepte, Me.Compte, Me.DescCompte, Me.Moneda, Me.Debit, Me.Credit, Me.Venciment, Me.Canvi, Me.EstatOperacio, Me.Usuari, Me.CentreCost, Me.Id, Me.Conciliat, Me.Import, Me.DataMin, Me.Data})
        Me.DgOperacions.DataMember = "OpePredefi"
        Me.DgOperacions.DataSource = Me.DsGral
        Me.DgOperacions.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DgOperacions.Location = New System.Drawing.Point(0, 229)
        Me.DgOperacions.Name = "DgOperacions"
        Me.DgOperacions.ReadOnly = True
        Me.DgOperacions.RowHeadersVisible = False
        Me.DgOperacions.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgOperacions.Size = New System.Drawing.Size(91, 59)
        Me.DgOperacions.TabIndex = 6
        Me.DgOperacions.Visible = False
        '
        'Operacio
        '
        Me.Operacio.DataPropertyName = "Operacio"
        Me.Operacio.HeaderText = "Op"
        Me.Operacio.Name = "Operacio"
        Me.Operacio.ReadOnly = True
        Me.Operacio.Width = 50
        '
        'Apunt
        '
        Me.Apunt.DataPropertyName = "Apunt"
        Me.Apunt.HeaderText = "Apunt"
        Me.Apunt.Name = "Apunt"
        Me.Apunt.ReadOnly = True
        Me.Apunt.Visible = False
        Me.Apunt.Width = 50
        '
        'Clau
        '
        Me.Clau.DataPropertyName = "Clau"
        Me.Clau.HeaderText = "Concepte"
        Me.Clau.Name = "Clau"
        Me.Clau.ReadOnly = True
        Me.Clau.Width = 50
        '
        'Concepte
        '
        Me.Concepte.DataPropertyName = "Concepte"
        Me.Concepte.HeaderText = ""
        Me.Concepte.Name = "Concepte"
        Me.Concepte.ReadOnly = True
        Me.Concepte.Width = 308
        '
        'Compte
        '
        Me.Compte.DataPropertyName = "Compte"
        Me.Compte.HeaderText = "Compte"
        Me.Compte.Name = "Compte"
        Me.Compte.ReadOnly = True
        Me.Compte.Width = 64
        '
        'DescCompte
        '
        Me.DescCompte.DataPropertyName = "DescCompte"
        Me.DescCompte.HeaderText = ""
        Me.DescCompte.Name = "DescCompte"
        Me.DescCompte.ReadOnly = True
        Me.DescCompte.Width = 308
        '
        'Moneda
        '
        Me.Moneda.DataPropertyName = "Moneda"
        Me.Moneda.HeaderText = "M"
        Me.Moneda.Name = "Moneda"
        Me.Moneda.ReadOnly = True
        Me.Moneda.Width = 20
        '
        'Debit
        '
        Me.Debit.DataPropertyName = "Debit"
        Me.Debit.HeaderText = "Debit"
        Me.Debit.Name = "Debit"
        Me.Debit.ReadOnly = True
        '
        'Credit
        '
        Me.Credit.DataPropertyName = "Credit"
        Me.Credit.HeaderText = "Credit"
        Me.Credit.Name = "Credit"
        Me.Credit.ReadOnly = True
        '
        'Venciment
        '
        Me.Venciment.DataPropertyName = "Venciment"
        Me.Venciment.HeaderText = "Venciment"
        Me.Venciment.Name = "Venciment"
        Me.Venciment.ReadOnly = True
        Me.Venciment.Visible = False
        Me.Venciment.Width = 84
        '
        'Canvi
        '
        Me.Canvi.DataPropertyName = "Canvi"
        Me.Canvi.HeaderText = "Canvi"
        Me.Canvi.Name = "Canvi"
        Me.Canvi.ReadOnly = True
        Me.Canvi.Visible = False
        '
        'EstatOperacio
        '
        Me.EstatOperacio.DataPropertyName = "EstatOperacio"
        Me.EstatOperacio.HeaderText = "EstatOperacio"
        Me.EstatOperacio.Name = "EstatOperacio"
        Me.EstatOperacio.ReadOnly = True
        Me.EstatOperacio.Visible = False
        '
        'Usuari
        '
        Me.Usuari.DataPropertyName = "Usuari"
        Me.Usuari.HeaderText = "Usuari"
        Me.Usuari.Name = "Usuari"
        Me.Usuari.ReadOnly = True
        Me.Usuari.Visible = False
        '
        'CentreCost
        '
        Me.CentreCost.DataPropertyName = "CentreCost"
        Me.CentreCost.HeaderText = "CentreCost"
        Me.CentreCost.Name = "CentreCost"
        Me.CentreCost.ReadOnly = True
        Me.CentreCost.Visible = False
        '
        'Id
        '
        Me.Id.DataPropertyName = "id"
        Me.Id.HeaderText = "id"
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Visible = False
        '
        'Conciliat
        '
        Me.Conciliat.DataPropertyName = "Conciliat"
        Me.Conciliat.HeaderText = "Conciliat"
        Me.Conciliat.Name = "Conciliat"
        Me.Conciliat.ReadOnly = True
        Me.Conciliat.Visible = False
        '
        'Import
        '
        Me.Import.DataPropertyName = "Import"
        Me.Import.HeaderText = "Import"
        Me.Import.Name = "Import"
        Me.Import.ReadOnly = True
        Me.Import.Visible = False
        '
        'DataMin
        '
        Me.DataMin.DataPropertyName = "Dates"
        Me.DataMin.HeaderText = "Dates"
        Me.DataMin.Name = "DataMin"
        Me.DataMin.ReadOnly = True
        Me.DataMin.Visible = False
        '
        'Data
        '
        Me.Data.DataPropertyName = "DataMax"
        Me.Data.HeaderText = "DataMax"
        Me.Data.Name = "Data"
        Me.Data.ReadOnly = True
        Me.Data.Visible = False
        '
        'DsGral
        '
        Me.DsGral.DataSetName = "DsMajor"
        Me.DsGral.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DsGralTemp
        '
        Me.DsGralTemp.DataSetName = "DsMajor"
        Me.DsGralTemp.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DsGralMajor
        '
        Me.DsGralMajor.DataSetName = "DsMajor"
        Me.DsGralMajor.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CBRecuperarOperacions
        '
        Me.CBRecuperarOperacions.AutoSize = True
        Me.CBRecuperarOperacions.Checked = True
        Me.CBRecuperarOperacions.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBRecuperarOperacions.Location = New System.Drawing.Point(32, 41)
        Me.CBRecuperarOperacions.Name = "CBRecuperarOperacions"
        Me.CBRecuperarOperacions.Size = New System.Drawing.Size(191, 17)
        Me.CBRecuperarOperacions.TabIndex = 1
        Me.CBRecuperarOperacions.Text = "Recuperar operacions predefinides"
        Me.CBRecuperarOperacions.UseVisualStyleBackColor = True
        '
        'CbRecuperarAmortitzacions
        '
        Me.CbRecuperarAmortitzacions.AutoSize = True
        Me.CbRecuperarAmortitzacions.Checked = True
        Me.CbRecuperarAmortitzacions.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbRecuperarAmortitzacions.Location = New System.Drawing.Point(32, 64)
        Me.CbRecuperarAmortitzacions.Name = "CbRecuperarAmortitzacions"
        Me.CbRecuperarAmortitzacions.Size = New System.Drawing.Size(147, 17)
        Me.CbRecuperarAmortitzacions.TabIndex = 2
        Me.CbRecuperarAmortitzacions.Text = "Recuperar Amortitzacions"
        Me.CbRecuperarAmortitzacions.UseVisualStyleBackColor = True
        '
        'RecuperacioPredefinida
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(283, 126)
        Me.Controls.Add(Me.CbRecuperarAmortitzacions)
        Me.Controls.Add(Me.CBRecuperarOperacions)
        Me.Controls.Add(Me.BTOk)
        Me.Controls.Add(Me.DgOperacions)
        Me.Controls.Add(Me.Dates)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "RecuperacioPredefinida"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Recuperació Operacions"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.DgOperacions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsGral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsGralTemp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsGralMajor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TBTNou As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBTRecuperarOp As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Dates As System.Windows.Forms.DateTimePicker
    Friend WithEvents DsGral As DsMajor
    Friend WithEvents DgOperacions As System.Windows.Forms.DataGridView
    Friend WithEvents Operacio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Apunt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Clau As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Concepte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Compte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescCompte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Moneda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Debit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Credit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Venciment As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Canvi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EstatOperacio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Usuari As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Exercici As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CentreCost As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Conciliat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Import As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Empresa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataMin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Data As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DsGralTemp As DsMajor
    Friend WithEvents DsGralMajor As DsMajor
    Friend WithEvents BTOk As System.Windows.Forms.Button
    Friend WithEvents BtRefAjuda As System.Windows.Forms.ToolStripButton
    Friend WithEvents CBRecuperarOperacions As System.Windows.Forms.CheckBox
    Friend WithEvents CbRecuperarAmortitzacions As System.Windows.Forms.CheckBox
End Class
