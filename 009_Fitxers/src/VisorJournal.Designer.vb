<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VisorJournal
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VisorJournal))
        Me.CRVJournals = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.ImpJournal1 = New Fitxers.ImpJournal()
        Me.SuspendLayout()
        '
        'CRVJournals
        '
        Me.CRVJournals.ActiveViewIndex = 0
        Me.CRVJournals.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.CRVJournals.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CRVJournals.Cursor = System.Windows.Forms.Cursors.Default
        Me.CRVJournals.Location = New System.Drawing.Point(0, 0)
        Me.CRVJournals.Name = "CRVJournals"
        Me.CRVJournals.ReportSource = Me.ImpJournal1
        Me.CRVJournals.ShowCloseButton = False
        Me.CRVJournals.ShowGroupTreeButton = False
        Me.CRVJournals.ShowLogo = False
        Me.CRVJournals.ShowRefreshButton = False
        Me.CRVJournals.Size = New System.Drawing.Size(1015, 740)
        Me.CRVJournals.TabIndex = 0
        Me.CRVJournals.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        '
        'VisorJournal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 741)
        Me.Controls.Add(Me.CRVJournals)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "VisorJournal"
        Me.Text = "Visor Diaris"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CRVJournals As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents ImpJournal1 As Fitxers.ImpJournal
End Class
