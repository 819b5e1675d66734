<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImpVisorOpPendents
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CRVisor = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.ImpOpMajorPendents1 = New EntradaApunts.ImpOpMajorPendents()
        Me.SuspendLayout()
        '
        'CRVisor
        '
        Me.CRVisor.ActiveViewIndex = 0
        Me.CRVisor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CRVisor.Name = "CRVisor"
        Me.CRVisor.ShowCloseButton = False
        Me.CRVisor.TabIndex = 0
        '
        'ImpVisorOpPendents
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 741)
        Me.Controls.Add(Me.CRVisor)
        Me.Name = "ImpVisorOpPendents"
        Me.Text = "Visor operacions predefinides"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CRVisor As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents ImpOpMajorPendents1 As EntradaApunts.ImpOpMajorPendents
End Class
