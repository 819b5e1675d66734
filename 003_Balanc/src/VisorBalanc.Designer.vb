<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VisorBalanc
    Inherits System.Windows.Forms.Form

    'Form esta invalidant el mètode Dispose per netejar la llista de components.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerit per al Dissenyador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Dissenyador de Windows Forms necessita el següent procediment
    'S'ha de modificar utilitzant el Dissenyador de Windows Forms.  
    'No ho modifiqui fent servir l'editor de codi.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VisorBalanc))
      Me.CRVisor = New CrystalDecisions.Windows.Forms.CrystalReportViewer
      Me.ImpBalanc1 = New Balanc.ImpBalanc
      Me.DsGral = New Balanc.DsGeneral
      Me.DataGridView1 = New System.Windows.Forms.DataGridView
      Me.CompteSuperiorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
      Me.CompteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
      Me.DesignacioDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
      Me.SDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
      Me.ODDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
      Me.OCDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
      Me.SCDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
      Me.AcreedorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
      Me.DeutorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
      Me.IdEmpresaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
      CType(Me.DsGral, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'CRVisor
      '
      Me.CRVisor.ActiveViewIndex = 0
      Me.CRVisor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
                  Or System.Windows.Forms.AnchorStyles.Left)  _
                  Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
      Me.CRVisor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.CRVisor.Cursor = System.Windows.Forms.Cursors.Default
      Me.CRVisor.Location = New System.Drawing.Point(1, 0)
      Me.CRVisor.Name = "CRVisor"
      Me.CRVisor.ReportSource = Me.ImpBalanc1
      Me.CRVisor.ShowCloseButton = False
      Me.CRVisor.ShowLogo = False
      Me.CRVisor.ShowRefreshButton = False
      Me.CRVisor.Size = New System.Drawing.Size(1014, 740)
      Me.CRVisor.TabIndex = 0
      Me.CRVisor.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
      '
      'DsGral
      '
      Me.DsGral.DataSetName = "DsGeneral"
      Me.DsGral.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
      '
      'DataGridView1
      '
      Me.DataGridView1.AutoGenerateColumns = False
      Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
      Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CompteSuperiorDataGridViewTextBoxColumn, Me.CompteDataGridViewTextBoxColumn, Me.DesignacioDataGridViewTextBoxColumn, Me.SDDataGridViewTextBoxColumn, Me.ODDataGridViewTextBoxColumn, Me.OCDataGridViewTextBoxColumn, Me.SCDataGridViewTextBoxColumn, Me.AcreedorDataGridViewTextBoxColumn, Me.DeutorDataGridViewTextBoxColumn, Me.IdEmpresaDataGridViewTextBoxColumn})
      Me.DataGridView1.DataMember = "ImpressioBalanc"
      Me.DataGridView1.DataSource = Me.DsGral
      Me.DataGridView1.Location = New System.Drawing.Point(84, 111)
      Me.DataGridView1.Name = "DataGridView1"
      Me.DataGridView1.Size = New System.Drawing.Size(840, 582)
      Me.DataGridView1.TabIndex = 1
      '
      'CompteSuperiorDataGridViewTextBoxColumn
      '
      Me.CompteSuperiorDataGridViewTextBoxColumn.DataPropertyName = "CompteSuperior"
      Me.CompteSuperiorDataGridViewTextBoxColumn.HeaderText = "CompteSuperior"
      Me.CompteSuperiorDataGridViewTextBoxColumn.Name = "CompteSuperiorDataGridViewTextBoxColumn"
      '
      'CompteDataGridViewTextBoxColumn
      '
      Me.CompteDataGridViewTextBoxColumn.DataPropertyName = "Compte"
      Me.CompteDataGridViewTextBoxColumn.HeaderText = "Compte"
      Me.CompteDataGridViewTextBoxColumn.Name = "CompteDataGridViewTextBoxColumn"
      '
      'DesignacioDataGridViewTextBoxColumn
      '
      Me.DesignacioDataGridViewTextBoxColumn.DataPropertyName = "Designacio"
      Me.DesignacioDataGridViewTextBoxColumn.HeaderText = "Designacio"
      Me.DesignacioDataGridViewTextBoxColumn.Name = "DesignacioDataGridViewTextBoxColumn"
      '
      'SDDataGridViewTextBoxColumn
      '
      Me.SDDataGridViewTextBoxColumn.DataPropertyName = "SD"
      Me.SDDataGridViewTextBoxColumn.HeaderText = "SD"
      Me.SDDataGridViewTextBoxColumn.Name = "SDDataGridViewTextBoxColumn"
      '
      'ODDataGridViewTextBoxColumn
      '
      Me.ODDataGridViewTextBoxColumn.DataPropertyName = "OD"
      Me.ODDataGridViewTextBoxColumn.HeaderText = "OD"
      Me.ODDataGridViewTextBoxColumn.Name = "ODDataGridViewTextBoxColumn"
      '
      'OCDataGridViewTextBoxColumn
      '
      Me.OCDataGridViewTextBoxColumn.DataPropertyName = "OC"
      Me.OCDataGridViewTextBoxColumn.HeaderText = "OC"
      Me.OCDataGridViewTextBoxColumn.Name = "OCDataGridViewTextBoxColumn"
      '
      'SCDataGridViewTextBoxColumn
      '
      Me.SCDataGridViewTextBoxColumn.DataPropertyName = "SC"
      Me.SCDataGridViewTextBoxColumn.HeaderText = "SC"
      Me.SCDataGridViewTextBoxColumn.Name = "SCDataGridViewTextBoxColumn"
      '
      'AcreedorDataGridViewTextBoxColumn
      '
      Me.AcreedorDataGridViewTextBoxColumn.DataPropertyName = "Acreedor"
      Me.AcreedorDataGridViewTextBoxColumn.HeaderText = "Acreedor"
      Me.AcreedorDataGridViewTextBoxColumn.Name = "AcreedorDataGridViewTextBoxColumn"
      '
      'DeutorDataGridViewTextBoxColumn
      '
      Me.DeutorDataGridViewTextBoxColumn.DataPropertyName = "Deutor"
      Me.DeutorDataGridViewTextBoxColumn.HeaderText = "Deutor"
      Me.DeutorDataGridViewTextBoxColumn.Name = "DeutorDataGridViewTextBoxColumn"
      '
      'IdEmpresaDataGridViewTextBoxColumn
      '
      Me.IdEmpresaDataGridViewTextBoxColumn.DataPropertyName = "IdEmpresa"
      Me.IdEmpresaDataGridViewTextBoxColumn.HeaderText = "IdEmpresa"
      Me.IdEmpresaDataGridViewTextBoxColumn.Name = "IdEmpresaDataGridViewTextBoxColumn"
      '
      'VisorBalanc
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.ClientSize = New System.Drawing.Size(1016, 741)
      Me.Controls.Add(Me.CRVisor)
      Me.Controls.Add(Me.DataGridView1)
      Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
      Me.Name = "VisorBalanc"
      Me.Text = "Visor Balanç"
      CType(Me.DsGral, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

   End Sub
   Friend WithEvents CRVisor As CrystalDecisions.Windows.Forms.CrystalReportViewer
   Friend WithEvents DsGral As Balanc.DsGeneral
   Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
   Friend WithEvents ImpBalanc1 As ImpBalanc
   Friend WithEvents CompteSuperiorDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
   Friend WithEvents CompteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
   Friend WithEvents DesignacioDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
   Friend WithEvents SDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
   Friend WithEvents ODDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
   Friend WithEvents OCDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
   Friend WithEvents SCDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
   Friend WithEvents AcreedorDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
   Friend WithEvents DeutorDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
   Friend WithEvents IdEmpresaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
