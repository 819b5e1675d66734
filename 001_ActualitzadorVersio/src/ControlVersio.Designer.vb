<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ControlVersio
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ControlVersio))
        Me.BarraP = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        '
        'BarraP
        '
        Me.BarraP.ForeColor = System.Drawing.Color.MediumSeaGreen
        Me.BarraP.Location = New System.Drawing.Point(12, 30)
        Me.BarraP.Name = "BarraP"
        Me.BarraP.Size = New System.Drawing.Size(268, 23)
        Me.BarraP.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.BarraP.TabIndex = 0
        '
        'ControlVersio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 85)
        Me.Controls.Add(Me.BarraP)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ControlVersio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Actualitzant HermesG2"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarraP As System.Windows.Forms.ProgressBar

End Class
