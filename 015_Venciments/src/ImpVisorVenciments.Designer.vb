<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImpVisorVenciments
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImpVisorVenciments))
        Me.DsGral = New Venciments.DsGeneral()
        Me.CRVisor = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.ImpVenciment1 = New Venciments.ImpVenciment()
        CType(Me.DsGral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DsGral
        '
        Me.DsGral.DataSetName = "DsGeneral"
        Me.DsGral.EnforceConstraints = False
        Me.DsGral.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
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
        Me.CRVisor.ReportSource = Me.ImpVenciment1
        Me.CRVisor.ShowCloseButton = False
        Me.CRVisor.ShowGroupTreeButton = False
        Me.CRVisor.ShowLogo = False
        Me.CRVisor.Size = New System.Drawing.Size(1015, 740)
        Me.CRVisor.TabIndex = 0
        Me.CRVisor.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        '
        'ImpVisorVenciments
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 741)
        Me.Controls.Add(Me.CRVisor)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ImpVisorVenciments"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Visor Venciments"
        CType(Me.DsGral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CRVisor As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents ImpVenciment1 As Venciments.ImpVenciment
    Friend WithEvents DsGral As Venciments.DsGeneral
End Class
