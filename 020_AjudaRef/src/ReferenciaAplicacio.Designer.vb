<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReferenciaAplicacio
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.RTBAjuda = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'RTBAjuda
        '
        Me.RTBAjuda.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RTBAjuda.Name = "RTBAjuda"
        Me.RTBAjuda.ReadOnly = True
        Me.RTBAjuda.BackColor = System.Drawing.SystemColors.Window
        Me.RTBAjuda.TabIndex = 0
        '
        'ReferenciaAplicacio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 520)
        Me.Controls.Add(Me.RTBAjuda)
        Me.Name = "ReferenciaAplicacio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ajuda"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RTBAjuda As System.Windows.Forms.RichTextBox
End Class
