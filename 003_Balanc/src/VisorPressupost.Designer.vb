<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VisorPressupost
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VisorPressupost))
        Me.CRVisor = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.ImpPressupost1 = New Balanc.ImpPressupost
        Me.SuspendLayout()
        '
        'CRVisor
        '
        Me.CRVisor.ActiveViewIndex = 0
        Me.CRVisor.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CRVisor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CRVisor.Cursor = System.Windows.Forms.Cursors.Default
        Me.CRVisor.Location = New System.Drawing.Point(0, 0)
        Me.CRVisor.Name = "CRVisor"
        Me.CRVisor.ReportSource = Me.ImpPressupost1
        Me.CRVisor.ShowCloseButton = False
        Me.CRVisor.ShowGroupTreeButton = False
        Me.CRVisor.ShowLogo = False
        Me.CRVisor.ShowRefreshButton = False
        Me.CRVisor.Size = New System.Drawing.Size(1016, 742)
        Me.CRVisor.TabIndex = 0
        Me.CRVisor.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        '
        'VisorPressupost
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 741)
        Me.Controls.Add(Me.CRVisor)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "VisorPressupost"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Visor Pressupostos"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CRVisor As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents ImpPressupost1 As Balanc.ImpPressupost
End Class
