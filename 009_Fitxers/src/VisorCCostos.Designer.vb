<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VisorCCostos
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        If disposing AndAlso ImpCCostos1 IsNot Nothing Then
            ImpCCostos1.Dispose()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VisorCCostos))
        Me.CRVisor = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.ImpCCostos1 = New Fitxers.ImpCCostos
        Me.SuspendLayout()
        '
        'CRVisor
        '
        Me.CRVisor.ActiveViewIndex = 0
        Me.CRVisor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CRVisor.Cursor = System.Windows.Forms.Cursors.Default
        Me.CRVisor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CRVisor.Location = New System.Drawing.Point(0, 0)
        Me.CRVisor.Name = "CRVisor"
        Me.CRVisor.ReportSource = Me.ImpCCostos1
        Me.CRVisor.ShowCloseButton = False
        Me.CRVisor.ShowGroupTreeButton = False
        Me.CRVisor.ShowLogo = False
        Me.CRVisor.ShowRefreshButton = False
        Me.CRVisor.Size = New System.Drawing.Size(1016, 741)
        Me.CRVisor.TabIndex = 0
        Me.CRVisor.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        '
        'VisorCCostos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 741)
        Me.Controls.Add(Me.CRVisor)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "VisorCCostos"
        Me.Text = "Visor Centres Cost"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CRVisor As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents ImpCCostos1 As Fitxers.ImpCCostos

End Class
