<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Venciment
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Venciment))
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtImport = New G2NETControls.G2TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.DGVenciments = New System.Windows.Forms.DataGridView
        Me.Operacio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Fecha = New ControlsNetHermes.CalendarColumn
        Me.Saldo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CompteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Apunt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ConcepteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Debit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.XecDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DescCompteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ClauDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DivisaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DsVenciment = New DsMajor
        Me.lblCompte = New System.Windows.Forms.Label
        CType(Me.DGVenciments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsVenciment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(254, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Import total"
        '
        'TxtImport
        '
        Me.TxtImport.BackColor = System.Drawing.SystemColors.Control
        Me.TxtImport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImport.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtImport.G2FiltraTecla = False
        Me.TxtImport.Location = New System.Drawing.Point(257, 31)
        Me.TxtImport.Name = "TxtImport"
        Me.TxtImport.ReadOnly = True
        Me.TxtImport.Size = New System.Drawing.Size(136, 22)
        Me.TxtImport.TabIndex = 2
        Me.TxtImport.TabStop = False
        Me.TxtImport.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Per eliminar un venciment ficar import a 0"
        '
        'DGVenciments
        '
        Me.DGVenciments.AllowUserToAddRows = False
        Me.DGVenciments.AllowUserToDeleteRows = False
        Me.DGVenciments.AllowUserToResizeColumns = False
        Me.DGVenciments.AllowUserToResizeRows = False
        Me.DGVenciments.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVenciments.AutoGenerateColumns = False
        Me.DGVenciments.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DGVenciments.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVenciments.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Operacio, Me.Fecha, Me.Saldo, Me.IdDataGridViewTextBoxColumn, Me.CompteDataGridViewTextBoxColumn, Me.Apunt, Me.ConcepteDataGridViewTextBoxColumn, Me.Debit, Me.Credit, Me.XecDataGridViewTextBoxColumn, Me.DescCompteDataGridViewTextBoxColumn, Me.ClauDataGridViewTextBoxColumn, Me.DivisaDataGridViewTextBoxColumn})
        Me.DGVenciments.DataMember = "Venciments"
        Me.DGVenciments.DataSource = Me.DsVenciment
        Me.DGVenciments.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DGVenciments.Location = New System.Drawing.Point(0, 59)
        Me.DGVenciments.Name = "DGVenciments"
        Me.DGVenciments.Size = New System.Drawing.Size(396, 282)
        Me.DGVenciments.TabIndex = 1
        '
        'Operacio
        '
        Me.Operacio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Operacio.DataPropertyName = "Operacio"
        Me.Operacio.FillWeight = 60.0!
        Me.Operacio.HeaderText = "Operacio"
        Me.Operacio.Name = "Operacio"
        Me.Operacio.ReadOnly = True
        '
        'Fecha
        '
        Me.Fecha.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Fecha.DataPropertyName = "Data"
        Me.Fecha.FillWeight = 70.0!
        Me.Fecha.HeaderText = "Data"
        Me.Fecha.Name = "Fecha"
        Me.Fecha.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Fecha.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Saldo
        '
        Me.Saldo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Saldo.DataPropertyName = "Import"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.Saldo.DefaultCellStyle = DataGridViewCellStyle1
        Me.Saldo.FillWeight = 85.27919!
        Me.Saldo.HeaderText = "Import"
        Me.Saldo.Name = "Saldo"
        '
        'IdDataGridViewTextBoxColumn
        '
        Me.IdDataGridViewTextBoxColumn.DataPropertyName = "id"
        Me.IdDataGridViewTextBoxColumn.HeaderText = "id"
        Me.IdDataGridViewTextBoxColumn.Name = "IdDataGridViewTextBoxColumn"
        Me.IdDataGridViewTextBoxColumn.Visible = False
        '
        'CompteDataGridViewTextBoxColumn
        '
        Me.CompteDataGridViewTextBoxColumn.DataPropertyName = "compte"
        Me.CompteDataGridViewTextBoxColumn.HeaderText = "compte"
        Me.CompteDataGridViewTextBoxColumn.Name = "CompteDataGridViewTextBoxColumn"
        Me.CompteDataGridViewTextBoxColumn.Visible = False
        '
        'Apunt
        '
        Me.Apunt.DataPropertyName = "Apunt"
        Me.Apunt.HeaderText = "Apunt"
        Me.Apunt.Name = "Apunt"
        Me.Apunt.Visible = False
        '
        'ConcepteDataGridViewTextBoxColumn
        '
        Me.ConcepteDataGridViewTextBoxColumn.DataPropertyName = "Concepte"
        Me.ConcepteDataGridViewTextBoxColumn.HeaderText = "Concepte"
        Me.ConcepteDataGridViewTextBoxColumn.Name = "ConcepteDataGridViewTextBoxColumn"
        Me.ConcepteDataGridViewTextBoxColumn.Visible = False
        '
        'Debit
        '
        Me.Debit.DataPropertyName = "Debit"
        Me.Debit.HeaderText = "Debit"
        Me.Debit.Name = "Debit"
        Me.Debit.Visible = False
        '
        'Credit
        '
        Me.Credit.DataPropertyName = "Credit"
        Me.Credit.HeaderText = "Credit"
        Me.Credit.Name = "Credit"
        Me.Credit.Visible = False
        '
        'XecDataGridViewTextBoxColumn
        '
        Me.XecDataGridViewTextBoxColumn.DataPropertyName = "Xec"
        Me.XecDataGridViewTextBoxColumn.HeaderText = "Xec"
        Me.XecDataGridViewTextBoxColumn.Name = "XecDataGridViewTextBoxColumn"
        Me.XecDataGridViewTextBoxColumn.Visible = False
        '
        'DescCompteDataGridViewTextBoxColumn
        '
        Me.DescCompteDataGridViewTextBoxColumn.DataPropertyName = "DescCompte"
        Me.DescCompteDataGridViewTextBoxColumn.HeaderText = "DescCompte"
        Me.DescCompteDataGridViewTextBoxColumn.Name = "DescCompteDataGridViewTextBoxColumn"
        Me.DescCompteDataGridViewTextBoxColumn.Visible = False
        '
        'ClauDataGridViewTextBoxColumn
        '
        Me.ClauDataGridViewTextBoxColumn.DataPropertyName = "Clau"
        Me.ClauDataGridViewTextBoxColumn.HeaderText = "Clau"
        Me.ClauDataGridViewTextBoxColumn.Name = "ClauDataGridViewTextBoxColumn"
        Me.ClauDataGridViewTextBoxColumn.Visible = False
        '
        'DivisaDataGridViewTextBoxColumn
        '
        Me.DivisaDataGridViewTextBoxColumn.DataPropertyName = "Divisa"
        Me.DivisaDataGridViewTextBoxColumn.HeaderText = "Divisa"
        Me.DivisaDataGridViewTextBoxColumn.Name = "DivisaDataGridViewTextBoxColumn"
        Me.DivisaDataGridViewTextBoxColumn.Visible = False
        '
        'DsVenciment
        '
        Me.DsVenciment.DataSetName = "DsMajor"
        Me.DsVenciment.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblCompte
        '
        Me.lblCompte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompte.Location = New System.Drawing.Point(12, 12)
        Me.lblCompte.Name = "lblCompte"
        Me.lblCompte.Size = New System.Drawing.Size(236, 16)
        Me.lblCompte.TabIndex = 5
        '
        'Venciment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(396, 338)
        Me.Controls.Add(Me.lblCompte)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtImport)
        Me.Controls.Add(Me.DGVenciments)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Venciment"
        Me.Text = "Venciment"
        CType(Me.DGVenciments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsVenciment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DGVenciments As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DsVenciment As DsMajor
    Friend WithEvents TxtImport As G2NETControls.G2TextBox
    Friend WithEvents Operacio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fecha As ControlsNetHermes.CalendarColumn
    Friend WithEvents Saldo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CompteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Apunt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ConcepteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Debit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Credit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents XecDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescCompteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClauDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DivisaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblCompte As System.Windows.Forms.Label
End Class
