<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImpVisorAmortitzacions
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImpVisorAmortitzacions))
        Me.CRVisor = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.ImpAmortitzacions1 = New Global.Amortitzacions.ImpAmortitzacions()
        Me.SuspendLayout()
        '
        'CRVisor
        '
        Me.CRVisor.ActiveViewIndex = 0
        Me.CRVisor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.CRVisor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CRVisor.Cursor = System.Windows.Forms.Cursors.Default
        Me.CRVisor.Location = New System.Drawing.Point(0, 0)
        Me.CRVisor.Name = "CRVisor"
        Me.CRVisor.ReportSource = Me.ImpAmortitzacions1
        Me.CRVisor.ShowCloseButton = False
        Me.CRVisor.ShowGroupTreeButton = False
        Me.CRVisor.ShowLogo = False
        Me.CRVisor.Size = New System.Drawing.Size(1016, 740)
        Me.CRVisor.TabIndex = 0
        Me.CRVisor.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        '
        'ImpVisorAmortitzacions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 741)
        Me.Controls.Add(Me.CRVisor)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ImpVisorAmortitzacions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Visor Amortitzacions"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CRVisor As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents ImpAmortitzacions1 As Global.Amortitzacions.ImpAmortitzacions
End Class
