<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VerificarMajor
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VerificarMajor))
        Me.BtRenumerarOperacions = New System.Windows.Forms.Button()
        Me.BtRenumerarApunts = New System.Windows.Forms.Button()
        Me.LProces = New System.Windows.Forms.Label()
        Me.DGVComptes = New System.Windows.Forms.DataGridView()
        Me.Operacio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Compte = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descipcio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DsComptes = New System.Data.DataSet()
        Me.DataTable1 = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.DsComptesPla = New System.Data.DataSet()
        Me.DataTable2 = New System.Data.DataTable()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.DataColumn4 = New System.Data.DataColumn()
        Me.DataColumn5 = New System.Data.DataColumn()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDocument3 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDocument4 = New System.Drawing.Printing.PrintDocument()
        Me.pWait = New System.Windows.Forms.Panel()
        Me.lEspera = New System.Windows.Forms.Label()
        Me.ImgRellotge = New System.Windows.Forms.PictureBox()
        Me.DGVComptesConciliats = New System.Windows.Forms.DataGridView()
        Me.CompteDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProblemaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DsVerificaMajorBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsVerificaMajor = New VerificarBD.DSVerificarBD()
        Me.DGVCoherenciaIGI = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ConcepteDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CompteDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BaseImponibleDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IGIValorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Import = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DiferenciaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CoherenciaIGIBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DGVisor = New System.Windows.Forms.DataGridView()
        Me.OperacioDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CompteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ApuntDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DatesDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MonedaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CanviDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClauDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DebitDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VencimentDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EstatOperacioDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UsuariDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CreditDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomExerciciDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CentreCostDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ConcepteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ConciliatDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescCompteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImportDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdEmpresaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContConciDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumAmortitzacioDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DocumentDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Problema_detectat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CoherenciaIGIBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.CoherenciaIGIBindingSource2 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        CType(Me.DGVComptes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsComptes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsComptesPla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pWait.SuspendLayout()
        CType(Me.ImgRellotge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVComptesConciliats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsVerificaMajorBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsVerificaMajor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVCoherenciaIGI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CoherenciaIGIBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVisor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CoherenciaIGIBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CoherenciaIGIBindingSource2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'BtRenumerarOperacions
        '
        Me.BtRenumerarOperacions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtRenumerarOperacions.Location = New System.Drawing.Point(275, 7)
        Me.BtRenumerarOperacions.Name = "BtRenumerarOperacions"
        Me.BtRenumerarOperacions.Size = New System.Drawing.Size(156, 23)
        Me.BtRenumerarOperacions.TabIndex = 1
        Me.BtRenumerarOperacions.Text = "Renumerar operacions"
        Me.BtRenumerarOperacions.UseVisualStyleBackColor = True
        Me.BtRenumerarOperacions.Visible = False
        '
        'BtRenumerarApunts
        '
        Me.BtRenumerarApunts.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtRenumerarApunts.Location = New System.Drawing.Point(479, 7)
        Me.BtRenumerarApunts.Name = "BtRenumerarApunts"
        Me.BtRenumerarApunts.Size = New System.Drawing.Size(260, 23)
        Me.BtRenumerarApunts.TabIndex = 2
        Me.BtRenumerarApunts.Text = "Renumerar apunts de les operacions"
        Me.BtRenumerarApunts.UseVisualStyleBackColor = True
        Me.BtRenumerarApunts.Visible = False
        '
        'LProces
        '
        Me.LProces.AutoSize = True
        Me.LProces.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LProces.Location = New System.Drawing.Point(491, 28)
        Me.LProces.Name = "LProces"
        Me.LProces.Size = New System.Drawing.Size(0, 15)
        Me.LProces.TabIndex = 4
        '
        'DGVComptes
        '
        Me.DGVComptes.AllowUserToAddRows = False
        Me.DGVComptes.AllowUserToDeleteRows = False
        Me.DGVComptes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVComptes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Operacio, Me.Compte, Me.Descipcio})
        Me.DGVComptes.Location = New System.Drawing.Point(12, 192)
        Me.DGVComptes.Name = "DGVComptes"
        Me.DGVComptes.ReadOnly = True
        Me.DGVComptes.Size = New System.Drawing.Size(992, 125)
        Me.DGVComptes.TabIndex = 5
        '
        'Operacio
        '
        Me.Operacio.HeaderText = "Operació"
        Me.Operacio.Name = "Operacio"
        Me.Operacio.ReadOnly = True
        '
        'Compte
        '
        Me.Compte.HeaderText = "Compte"
        Me.Compte.Name = "Compte"
        Me.Compte.ReadOnly = True
        '
        'Descipcio
        '
        Me.Descipcio.HeaderText = "Problema detectat"
        Me.Descipcio.Name = "Descipcio"
        Me.Descipcio.ReadOnly = True
        Me.Descipcio.Width = 845
        '
        'DsComptes
        '
        Me.DsComptes.DataSetName = "DsComptes"
        Me.DsComptes.Tables.AddRange(New System.Data.DataTable() {Me.DataTable1})
        '
        'DataTable1
        '
        Me.DataTable1.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2})
        Me.DataTable1.TableName = "Table1"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "Compte"
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "Descripcio"
        '
        'DsComptesPla
        '
        Me.DsComptesPla.DataSetName = "DsComptesPla"
        Me.DsComptesPla.Tables.AddRange(New System.Data.DataTable() {Me.DataTable2})
        '
        'DataTable2
        '
        Me.DataTable2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn3, Me.DataColumn4, Me.DataColumn5})
        Me.DataTable2.TableName = "Table1"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "Compte"
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "Descripcio"
        '
        'DataColumn5
        '
        Me.DataColumn5.Caption = "Operació"
        Me.DataColumn5.ColumnName = "Operacio"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(157, 7)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Imprimir"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'pWait
        '
        Me.pWait.Controls.Add(Me.lEspera)
        Me.pWait.Controls.Add(Me.ImgRellotge)
        Me.pWait.Location = New System.Drawing.Point(320, 150)
        Me.pWait.Name = "pWait"
        Me.pWait.Size = New System.Drawing.Size(391, 359)
        Me.pWait.TabIndex = 8
        Me.pWait.Visible = False
        '
        'lEspera
        '
        Me.lEspera.AutoSize = True
        Me.lEspera.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lEspera.Location = New System.Drawing.Point(94, 225)
        Me.lEspera.Name = "lEspera"
        Me.lEspera.Size = New System.Drawing.Size(224, 15)
        Me.lEspera.TabIndex = 9
        Me.lEspera.Text = "Treballant. Un moment si us plau."
        '
        'ImgRellotge
        '
        Me.ImgRellotge.Image = My.Resources.Resources.Hglass
        Me.ImgRellotge.Location = New System.Drawing.Point(144, 110)
        Me.ImgRellotge.Name = "ImgRellotge"
        Me.ImgRellotge.Size = New System.Drawing.Size(109, 98)
        Me.ImgRellotge.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgRellotge.TabIndex = 8
        Me.ImgRellotge.TabStop = False
        '
        'DGVComptesConciliats
        '
        Me.DGVComptesConciliats.AllowUserToAddRows = False
        Me.DGVComptesConciliats.AllowUserToDeleteRows = False
        Me.DGVComptesConciliats.AutoGenerateColumns = False
        Me.DGVComptesConciliats.CausesValidation = False
        Me.DGVComptesConciliats.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVComptesConciliats.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CompteDataGridViewTextBoxColumn1, Me.ProblemaDataGridViewTextBoxColumn})
        Me.DGVComptesConciliats.DataMember = "ComptesMalConciliats"
        Me.DGVComptesConciliats.DataSource = Me.DsVerificaMajorBindingSource
        Me.DGVComptesConciliats.Location = New System.Drawing.Point(12, 338)
        Me.DGVComptesConciliats.Name = "DGVComptesConciliats"
        Me.DGVComptesConciliats.ReadOnly = True
        Me.DGVComptesConciliats.Size = New System.Drawing.Size(992, 125)
        Me.DGVComptesConciliats.TabIndex = 9
        '
        'CompteDataGridViewTextBoxColumn1
        '
        Me.CompteDataGridViewTextBoxColumn1.DataPropertyName = "Compte"
        Me.CompteDataGridViewTextBoxColumn1.HeaderText = "Compte"
        Me.CompteDataGridViewTextBoxColumn1.Name = "CompteDataGridViewTextBoxColumn1"
        Me.CompteDataGridViewTextBoxColumn1.ReadOnly = True
        Me.CompteDataGridViewTextBoxColumn1.Width = 200
        '
        'ProblemaDataGridViewTextBoxColumn
        '
        Me.ProblemaDataGridViewTextBoxColumn.DataPropertyName = "Problema"
        Me.ProblemaDataGridViewTextBoxColumn.HeaderText = "Problema"
        Me.ProblemaDataGridViewTextBoxColumn.Name = "ProblemaDataGridViewTextBoxColumn"
        Me.ProblemaDataGridViewTextBoxColumn.ReadOnly = True
        Me.ProblemaDataGridViewTextBoxColumn.Width = 600
        '
        'DsVerificaMajorBindingSource
        '
        Me.DsVerificaMajorBindingSource.DataSource = Me.DsVerificaMajor
        Me.DsVerificaMajorBindingSource.Position = 0
        '
        'DsVerificaMajor
        '
        Me.DsVerificaMajor.DataSetName = "DSVerificarBD"
        Me.DsVerificaMajor.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DGVCoherenciaIGI
        '
        Me.DGVCoherenciaIGI.AllowUserToAddRows = False
        Me.DGVCoherenciaIGI.AllowUserToDeleteRows = False
        Me.DGVCoherenciaIGI.AutoGenerateColumns = False
        Me.DGVCoherenciaIGI.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVCoherenciaIGI.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.ConcepteDataGridViewTextBoxColumn1, Me.CompteDataGridViewTextBoxColumn2, Me.BaseImponibleDataGridViewTextBoxColumn, Me.IGIValorDataGridViewTextBoxColumn, Me.Import, Me.DiferenciaDataGridViewTextBoxColumn})
        Me.DGVCoherenciaIGI.DataMember = "CoherenciaIGI"
        Me.DGVCoherenciaIGI.DataSource = Me.DsVerificaMajorBindingSource
        Me.DGVCoherenciaIGI.Location = New System.Drawing.Point(12, 484)
        Me.DGVCoherenciaIGI.Name = "DGVCoherenciaIGI"
        Me.DGVCoherenciaIGI.ReadOnly = True
        Me.DGVCoherenciaIGI.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVCoherenciaIGI.ShowCellErrors = False
        Me.DGVCoherenciaIGI.Size = New System.Drawing.Size(992, 125)
        Me.DGVCoherenciaIGI.TabIndex = 11
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Operacio"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Operacio"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'ConcepteDataGridViewTextBoxColumn1
        '
        Me.ConcepteDataGridViewTextBoxColumn1.DataPropertyName = "Concepte"
        Me.ConcepteDataGridViewTextBoxColumn1.HeaderText = "Concepte"
        Me.ConcepteDataGridViewTextBoxColumn1.Name = "ConcepteDataGridViewTextBoxColumn1"
        Me.ConcepteDataGridViewTextBoxColumn1.ReadOnly = True
        Me.ConcepteDataGridViewTextBoxColumn1.Width = 280
        '
        'CompteDataGridViewTextBoxColumn2
        '
        Me.CompteDataGridViewTextBoxColumn2.DataPropertyName = "Compte"
        Me.CompteDataGridViewTextBoxColumn2.HeaderText = "Compte"
        Me.CompteDataGridViewTextBoxColumn2.Name = "CompteDataGridViewTextBoxColumn2"
        Me.CompteDataGridViewTextBoxColumn2.ReadOnly = True
        '
        'BaseImponibleDataGridViewTextBoxColumn
        '
        Me.BaseImponibleDataGridViewTextBoxColumn.DataPropertyName = "BaseImponible"
        Me.BaseImponibleDataGridViewTextBoxColumn.HeaderText = "Base Imp"
        Me.BaseImponibleDataGridViewTextBoxColumn.Name = "BaseImponibleDataGridViewTextBoxColumn"
        Me.BaseImponibleDataGridViewTextBoxColumn.ReadOnly = True
        Me.BaseImponibleDataGridViewTextBoxColumn.Width = 130
        '
        'IGIValorDataGridViewTextBoxColumn
        '
        Me.IGIValorDataGridViewTextBoxColumn.DataPropertyName = "IGIValor"
        Me.IGIValorDataGridViewTextBoxColumn.HeaderText = "% IGI"
        Me.IGIValorDataGridViewTextBoxColumn.Name = "IGIValorDataGridViewTextBoxColumn"
        Me.IGIValorDataGridViewTextBoxColumn.ReadOnly = True
        Me.IGIValorDataGridViewTextBoxColumn.Width = 70
        '
        'Import
        '
        Me.Import.DataPropertyName = "Import"
        Me.Import.HeaderText = "Import"
        Me.Import.Name = "Import"
        Me.Import.ReadOnly = True
        Me.Import.Width = 130
        '
        'DiferenciaDataGridViewTextBoxColumn
        '
        Me.DiferenciaDataGridViewTextBoxColumn.DataPropertyName = "Diferencia"
        Me.DiferenciaDataGridViewTextBoxColumn.HeaderText = "Diferencia"
        Me.DiferenciaDataGridViewTextBoxColumn.Name = "DiferenciaDataGridViewTextBoxColumn"
        Me.DiferenciaDataGridViewTextBoxColumn.ReadOnly = True
        Me.DiferenciaDataGridViewTextBoxColumn.Width = 110
        '
        'CoherenciaIGIBindingSource
        '
        Me.CoherenciaIGIBindingSource.DataMember = "CoherenciaIGI"
        Me.CoherenciaIGIBindingSource.DataSource = Me.DsVerificaMajorBindingSource
        '
        'DGVisor
        '
        Me.DGVisor.AllowUserToAddRows = False
        Me.DGVisor.AllowUserToDeleteRows = False
        Me.DGVisor.AutoGenerateColumns = False
        Me.DGVisor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVisor.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.OperacioDataGridViewTextBoxColumn, Me.CompteDataGridViewTextBoxColumn, Me.ApuntDataGridViewTextBoxColumn, Me.DatesDataGridViewTextBoxColumn, Me.MonedaDataGridViewTextBoxColumn, Me.CanviDataGridViewTextBoxColumn, Me.ClauDataGridViewTextBoxColumn, Me.DebitDataGridViewTextBoxColumn, Me.VencimentDataGridViewTextBoxColumn, Me.EstatOperacioDataGridViewTextBoxColumn, Me.Total, Me.UsuariDataGridViewTextBoxColumn, Me.CreditDataGridViewTextBoxColumn, Me.NomExerciciDataGridViewTextBoxColumn, Me.CentreCostDataGridViewTextBoxColumn, Me.IdDataGridViewTextBoxColumn, Me.ConcepteDataGridViewTextBoxColumn, Me.ConciliatDataGridViewTextBoxColumn, Me.DescCompteDataGridViewTextBoxColumn, Me.ImportDataGridViewTextBoxColumn, Me.IdEmpresaDataGridViewTextBoxColumn, Me.ContConciDataGridViewTextBoxColumn, Me.NumAmortitzacioDataGridViewTextBoxColumn, Me.DocumentDataGridViewTextBoxColumn, Me.Problema_detectat})
        Me.DGVisor.DataMember = "Major"
        Me.DGVisor.DataSource = Me.DsVerificaMajor
        Me.DGVisor.Location = New System.Drawing.Point(12, 46)
        Me.DGVisor.Name = "DGVisor"
        Me.DGVisor.ReadOnly = True
        Me.DGVisor.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVisor.ShowCellErrors = False
        Me.DGVisor.Size = New System.Drawing.Size(992, 125)
        Me.DGVisor.TabIndex = 0
        '
        'OperacioDataGridViewTextBoxColumn
        '
        Me.OperacioDataGridViewTextBoxColumn.DataPropertyName = "Operacio"
        Me.OperacioDataGridViewTextBoxColumn.HeaderText = "Operació"
        Me.OperacioDataGridViewTextBoxColumn.Name = "OperacioDataGridViewTextBoxColumn"
        Me.OperacioDataGridViewTextBoxColumn.ReadOnly = True
        '
        'CompteDataGridViewTextBoxColumn
        '
        Me.CompteDataGridViewTextBoxColumn.DataPropertyName = "Compte"
        Me.CompteDataGridViewTextBoxColumn.HeaderText = "Compte"
        Me.CompteDataGridViewTextBoxColumn.Name = "CompteDataGridViewTextBoxColumn"
        Me.CompteDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ApuntDataGridViewTextBoxColumn
        '
        Me.ApuntDataGridViewTextBoxColumn.DataPropertyName = "Apunt"
        Me.ApuntDataGridViewTextBoxColumn.HeaderText = "Apunt"
        Me.ApuntDataGridViewTextBoxColumn.Name = "ApuntDataGridViewTextBoxColumn"
        Me.ApuntDataGridViewTextBoxColumn.ReadOnly = True
        Me.ApuntDataGridViewTextBoxColumn.Visible = False
        '
        'DatesDataGridViewTextBoxColumn
        '
        Me.DatesDataGridViewTextBoxColumn.DataPropertyName = "Dates"
        Me.DatesDataGridViewTextBoxColumn.HeaderText = "Dates"
        Me.DatesDataGridViewTextBoxColumn.Name = "DatesDataGridViewTextBoxColumn"
        Me.DatesDataGridViewTextBoxColumn.ReadOnly = True
        Me.DatesDataGridViewTextBoxColumn.Visible = False
        '
        'MonedaDataGridViewTextBoxColumn
        '
        Me.MonedaDataGridViewTextBoxColumn.DataPropertyName = "Moneda"
        Me.MonedaDataGridViewTextBoxColumn.HeaderText = "Moneda"
        Me.MonedaDataGridViewTextBoxColumn.Name = "MonedaDataGridViewTextBoxColumn"
        Me.MonedaDataGridViewTextBoxColumn.ReadOnly = True
        Me.MonedaDataGridViewTextBoxColumn.Visible = False
        '
        'CanviDataGridViewTextBoxColumn
        '
        Me.CanviDataGridViewTextBoxColumn.DataPropertyName = "Canvi"
        Me.CanviDataGridViewTextBoxColumn.HeaderText = "Canvi"
        Me.CanviDataGridViewTextBoxColumn.Name = "CanviDataGridViewTextBoxColumn"
        Me.CanviDataGridViewTextBoxColumn.ReadOnly = True
        Me.CanviDataGridViewTextBoxColumn.Visible = False
        '
        'ClauDataGridViewTextBoxColumn
        '
        Me.ClauDataGridViewTextBoxColumn.DataPropertyName = "Clau"
        Me.ClauDataGridViewTextBoxColumn.HeaderText = "Clau"
        Me.ClauDataGridViewTextBoxColumn.Name = "ClauDataGridViewTextBoxColumn"
        Me.ClauDataGridViewTextBoxColumn.ReadOnly = True
        Me.ClauDataGridViewTextBoxColumn.Visible = False
        '
        'DebitDataGridViewTextBoxColumn
        '
        Me.DebitDataGridViewTextBoxColumn.DataPropertyName = "Debit"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.DebitDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.DebitDataGridViewTextBoxColumn.HeaderText = "Debit"
        Me.DebitDataGridViewTextBoxColumn.Name = "DebitDataGridViewTextBoxColumn"
        Me.DebitDataGridViewTextBoxColumn.ReadOnly = True
        Me.DebitDataGridViewTextBoxColumn.Visible = False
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
        Me.EstatOperacioDataGridViewTextBoxColumn.HeaderText = "Estat operació"
        Me.EstatOperacioDataGridViewTextBoxColumn.Name = "EstatOperacioDataGridViewTextBoxColumn"
        Me.EstatOperacioDataGridViewTextBoxColumn.ReadOnly = True
        '
        'Total
        '
        Me.Total.DataPropertyName = "total"
        Me.Total.HeaderText = "Total"
        Me.Total.Name = "Total"
        Me.Total.ReadOnly = True
        '
        'UsuariDataGridViewTextBoxColumn
        '
        Me.UsuariDataGridViewTextBoxColumn.DataPropertyName = "Usuari"
        Me.UsuariDataGridViewTextBoxColumn.HeaderText = "Usuari"
        Me.UsuariDataGridViewTextBoxColumn.Name = "UsuariDataGridViewTextBoxColumn"
        Me.UsuariDataGridViewTextBoxColumn.ReadOnly = True
        Me.UsuariDataGridViewTextBoxColumn.Visible = False
        '
        'CreditDataGridViewTextBoxColumn
        '
        Me.CreditDataGridViewTextBoxColumn.DataPropertyName = "Credit"
        Me.CreditDataGridViewTextBoxColumn.HeaderText = "Credit"
        Me.CreditDataGridViewTextBoxColumn.Name = "CreditDataGridViewTextBoxColumn"
        Me.CreditDataGridViewTextBoxColumn.ReadOnly = True
        Me.CreditDataGridViewTextBoxColumn.Visible = False
        '
        'NomExerciciDataGridViewTextBoxColumn
        '
        Me.NomExerciciDataGridViewTextBoxColumn.DataPropertyName = "NomExercici"
        Me.NomExerciciDataGridViewTextBoxColumn.HeaderText = "NomExercici"
        Me.NomExerciciDataGridViewTextBoxColumn.Name = "NomExerciciDataGridViewTextBoxColumn"
        Me.NomExerciciDataGridViewTextBoxColumn.ReadOnly = True
        Me.NomExerciciDataGridViewTextBoxColumn.Visible = False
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
        'ConcepteDataGridViewTextBoxColumn
        '
        Me.ConcepteDataGridViewTextBoxColumn.DataPropertyName = "Concepte"
        Me.ConcepteDataGridViewTextBoxColumn.HeaderText = "Concepte"
        Me.ConcepteDataGridViewTextBoxColumn.Name = "ConcepteDataGridViewTextBoxColumn"
        Me.ConcepteDataGridViewTextBoxColumn.ReadOnly = True
        Me.ConcepteDataGridViewTextBoxColumn.Visible = False
        '
        'ConciliatDataGridViewTextBoxColumn
        '
        Me.ConciliatDataGridViewTextBoxColumn.DataPropertyName = "Conciliat"
        Me.ConciliatDataGridViewTextBoxColumn.HeaderText = "Conciliat"
        Me.ConciliatDataGridViewTextBoxColumn.Name = "ConciliatDataGridViewTextBoxColumn"
        Me.ConciliatDataGridViewTextBoxColumn.ReadOnly = True
        Me.ConciliatDataGridViewTextBoxColumn.Visible = False
        '
        'DescCompteDataGridViewTextBoxColumn
        '
        Me.DescCompteDataGridViewTextBoxColumn.DataPropertyName = "DescCompte"
        Me.DescCompteDataGridViewTextBoxColumn.HeaderText = "DescCompte"
        Me.DescCompteDataGridViewTextBoxColumn.Name = "DescCompteDataGridViewTextBoxColumn"
        Me.DescCompteDataGridViewTextBoxColumn.ReadOnly = True
        Me.DescCompteDataGridViewTextBoxColumn.Visible = False
        '
        'ImportDataGridViewTextBoxColumn
        '
        Me.ImportDataGridViewTextBoxColumn.DataPropertyName = "Import"
        Me.ImportDataGridViewTextBoxColumn.HeaderText = "Import"
        Me.ImportDataGridViewTextBoxColumn.Name = "ImportDataGridViewTextBoxColumn"
        Me.ImportDataGridViewTextBoxColumn.ReadOnly = True
        Me.ImportDataGridViewTextBoxColumn.Visible = False
        '
        'IdEmpresaDataGridViewTextBoxColumn
        '
        Me.IdEmpresaDataGridViewTextBoxColumn.DataPropertyName = "IdEmpresa"
        Me.IdEmpresaDataGridViewTextBoxColumn.HeaderText = "IdEmpresa"
        Me.IdEmpresaDataGridViewTextBoxColumn.Name = "IdEmpresaDataGridViewTextBoxColumn"
        Me.IdEmpresaDataGridViewTextBoxColumn.ReadOnly = True
        Me.IdEmpresaDataGridViewTextBoxColumn.Visible = False
        '
        'ContConciDataGridViewTextBoxColumn
        '
        Me.ContConciDataGridViewTextBoxColumn.DataPropertyName = "ContConci"
        Me.ContConciDataGridViewTextBoxColumn.HeaderText = "ContConci"
        Me.ContConciDataGridViewTextBoxColumn.Name = "ContConciDataGridViewTextBoxColumn"
        Me.ContConciDataGridViewTextBoxColumn.ReadOnly = True
        Me.ContConciDataGridViewTextBoxColumn.Visible = False
        '
        'NumAmortitzacioDataGridViewTextBoxColumn
        '
        Me.NumAmortitzacioDataGridViewTextBoxColumn.DataPropertyName = "NumAmortitzacio"
        Me.NumAmortitzacioDataGridViewTextBoxColumn.HeaderText = "NumAmortitzacio"
        Me.NumAmortitzacioDataGridViewTextBoxColumn.Name = "NumAmortitzacioDataGridViewTextBoxColumn"
        Me.NumAmortitzacioDataGridViewTextBoxColumn.ReadOnly = True
        Me.NumAmortitzacioDataGridViewTextBoxColumn.Visible = False
        '
        'DocumentDataGridViewTextBoxColumn
        '
        Me.DocumentDataGridViewTextBoxColumn.DataPropertyName = "Document"
        Me.DocumentDataGridViewTextBoxColumn.HeaderText = "Document"
        Me.DocumentDataGridViewTextBoxColumn.Name = "DocumentDataGridViewTextBoxColumn"
        Me.DocumentDataGridViewTextBoxColumn.ReadOnly = True
        Me.DocumentDataGridViewTextBoxColumn.Visible = False
        '
        'Problema_detectat
        '
        Me.Problema_detectat.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Problema_detectat.DataPropertyName = "Problema_detectat"
        Me.Problema_detectat.HeaderText = "Problema detectat"
        Me.Problema_detectat.Name = "Problema_detectat"
        Me.Problema_detectat.ReadOnly = True
        '
        'CoherenciaIGIBindingSource1
        '
        Me.CoherenciaIGIBindingSource1.DataMember = "CoherenciaIGI"
        Me.CoherenciaIGIBindingSource1.DataSource = Me.DsVerificaMajorBindingSource
        '
        'CoherenciaIGIBindingSource2
        '
        Me.CoherenciaIGIBindingSource2.DataMember = "CoherenciaIGI"
        Me.CoherenciaIGIBindingSource2.DataSource = Me.DsVerificaMajorBindingSource
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(28, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 15)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "CONCILIACIÓ"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(28, 174)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 15)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "COMPTES"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(28, 320)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(156, 15)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "COMPTES CONCILIATS"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(28, 466)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(117, 15)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "COHERÈNCIA IGI"
        '
        'VerificarMajor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1019, 620)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pWait)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DGVComptes)
        Me.Controls.Add(Me.LProces)
        Me.Controls.Add(Me.BtRenumerarApunts)
        Me.Controls.Add(Me.BtRenumerarOperacions)
        Me.Controls.Add(Me.DGVisor)
        Me.Controls.Add(Me.DGVComptesConciliats)
        Me.Controls.Add(Me.DGVCoherenciaIGI)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "VerificarMajor"
        Me.Text = "Verificar major"
        CType(Me.DGVComptes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsComptes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsComptesPla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pWait.ResumeLayout(False)
        Me.pWait.PerformLayout()
        CType(Me.ImgRellotge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVComptesConciliats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsVerificaMajorBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsVerificaMajor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVCoherenciaIGI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CoherenciaIGIBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVisor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CoherenciaIGIBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CoherenciaIGIBindingSource2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents DsVerificaMajor As DSVerificarBD
    Friend WithEvents DGVisor As System.Windows.Forms.DataGridView
    Friend WithEvents BtRenumerarOperacions As System.Windows.Forms.Button
    Friend WithEvents BtRenumerarApunts As System.Windows.Forms.Button
    Friend WithEvents LProces As System.Windows.Forms.Label
    Friend WithEvents DGVComptes As System.Windows.Forms.DataGridView
    Friend WithEvents DsComptes As System.Data.DataSet
    Friend WithEvents DataTable1 As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DsComptesPla As System.Data.DataSet
    Friend WithEvents DataTable2 As System.Data.DataTable
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents OperacioDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CompteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ApuntDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DatesDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MonedaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CanviDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClauDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DebitDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VencimentDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EstatOperacioDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UsuariDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CreditDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NomExerciciDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CentreCostDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ConcepteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ConciliatDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescCompteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImportDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdEmpresaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContConciDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumAmortitzacioDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DocumentDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Problema_detectat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument3 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument4 As System.Drawing.Printing.PrintDocument
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents Operacio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Compte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descipcio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pWait As System.Windows.Forms.Panel
    Friend WithEvents lEspera As System.Windows.Forms.Label
    Friend WithEvents ImgRellotge As System.Windows.Forms.PictureBox
    Friend WithEvents DGVComptesConciliats As System.Windows.Forms.DataGridView
    Friend WithEvents DsVerificaMajorBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CompteDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProblemaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGVCoherenciaIGI As System.Windows.Forms.DataGridView
    Friend WithEvents CoherenciaIGIBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CoherenciaIGIBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents CoherenciaIGIBindingSource2 As System.Windows.Forms.BindingSource
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ConcepteDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CompteDataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BaseImponibleDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IGIValorDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Import As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DiferenciaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label

End Class
