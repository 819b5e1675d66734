<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImpVisorDiari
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImpVisorDiari))
        Me.CRVProva = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.ImpressioDiari2 = New DiariMajor.ImpressioDiari()
        Me.DsGeneral = New DiariMajor.DsDades()
        CType(Me.DsGeneral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CRVProva
        '
        Me.CRVProva.ActiveViewIndex = 0
        Me.CRVProva.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.CRVProva.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CRVProva.Cursor = System.Windows.Forms.Cursors.Default
        Me.CRVProva.Location = New System.Drawing.Point(12, 12)
        Me.CRVProva.Name = "CRVProva"
        Me.CRVProva.ReportSource = Me.ImpressioDiari2
        Me.CRVProva.ShowCloseButton = False
        Me.CRVProva.ShowGroupTreeButton = False
        Me.CRVProva.ShowLogo = False
        Me.CRVProva.Size = New System.Drawing.Size(995, 717)
        Me.CRVProva.TabIndex = 0
        Me.CRVProva.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        '
        'DsGeneral
        '
        Me.DsGeneral.DataSetName = "DsDades"
        Me.DsGeneral.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ImpVisorDiari
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1019, 741)
        Me.Controls.Add(Me.CRVProva)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ImpVisorDiari"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Visor Diari"
        CType(Me.DsGeneral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CRVProva As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents ImpressioDiari2 As ImpressioDiari
    Friend WithEvents DsGeneral As DiariMajor.DsDades
End Class
