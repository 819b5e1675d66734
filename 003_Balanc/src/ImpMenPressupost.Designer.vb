<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImpMenPressupost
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImpMenPressupost))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RB3 = New System.Windows.Forms.RadioButton()
        Me.RB2 = New System.Windows.Forms.RadioButton()
        Me.RB1 = New System.Windows.Forms.RadioButton()
        Me.BtExportar = New System.Windows.Forms.Button()
        Me.BtImprimir = New System.Windows.Forms.Button()
        Me.BtVisualitzar = New System.Windows.Forms.Button()
        Me.PrintDialog = New System.Windows.Forms.PrintDialog()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RB3)
        Me.GroupBox1.Controls.Add(Me.RB2)
        Me.GroupBox1.Controls.Add(Me.RB1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(280, 94)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Llistats"
        '
        'RB3
        '
        Me.RB3.AutoSize = True
        Me.RB3.Location = New System.Drawing.Point(23, 65)
        Me.RB3.Name = "RB3"
        Me.RB3.Size = New System.Drawing.Size(176, 17)
        Me.RB3.TabIndex = 2
        Me.RB3.TabStop = True
        Me.RB3.Text = "Desglós de cada compte per cc"
        Me.RB3.UseVisualStyleBackColor = True
        '
        'RB2
        '
        Me.RB2.AutoSize = True
        Me.RB2.Location = New System.Drawing.Point(23, 42)
        Me.RB2.Name = "RB2"
        Me.RB2.Size = New System.Drawing.Size(176, 17)
        Me.RB2.TabIndex = 1
        Me.RB2.TabStop = True
        Me.RB2.Text = "Desglós de cada cc per compte"
        Me.RB2.UseVisualStyleBackColor = True
        '
        'RB1
        '
        Me.RB1.AutoSize = True
        Me.RB1.Checked = True
        Me.RB1.Location = New System.Drawing.Point(23, 19)
        Me.RB1.Name = "RB1"
        Me.RB1.Size = New System.Drawing.Size(111, 17)
        Me.RB1.TabIndex = 0
        Me.RB1.TabStop = True
        Me.RB1.Text = "Global per compte"
        Me.RB1.UseVisualStyleBackColor = True
        '
        'BtExportar
        '
        Me.BtExportar.Image = My.Resources.Resources.exp_16
        Me.BtExportar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtExportar.Location = New System.Drawing.Point(204, 113)
        Me.BtExportar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtExportar.Name = "BtExportar"
        Me.BtExportar.Size = New System.Drawing.Size(88, 26)
        Me.BtExportar.TabIndex = 34
        Me.BtExportar.Text = "&Exportar"
        Me.BtExportar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtExportar.UseVisualStyleBackColor = True
        '
        'BtImprimir
        '
        Me.BtImprimir.Image = My.Resources.Resources.Impressora
        Me.BtImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtImprimir.Location = New System.Drawing.Point(108, 113)
        Me.BtImprimir.Margin = New System.Windows.Forms.Padding(4)
        Me.BtImprimir.Name = "BtImprimir"
        Me.BtImprimir.Size = New System.Drawing.Size(88, 26)
        Me.BtImprimir.TabIndex = 33
        Me.BtImprimir.Text = "&Imprimir"
        Me.BtImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtImprimir.UseVisualStyleBackColor = True
        '
        'BtVisualitzar
        '
        Me.BtVisualitzar.Image = My.Resources.Resources.Lupa2
        Me.BtVisualitzar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtVisualitzar.Location = New System.Drawing.Point(12, 113)
        Me.BtVisualitzar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtVisualitzar.Name = "BtVisualitzar"
        Me.BtVisualitzar.Size = New System.Drawing.Size(88, 26)
        Me.BtVisualitzar.TabIndex = 32
        Me.BtVisualitzar.Text = "&Visualitzar"
        Me.BtVisualitzar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtVisualitzar.UseVisualStyleBackColor = True
        '
        'PrintDialog
        '
        Me.PrintDialog.UseEXDialog = True
        '
        'ImpMenPressupost
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(304, 150)
        Me.Controls.Add(Me.BtExportar)
        Me.Controls.Add(Me.BtImprimir)
        Me.Controls.Add(Me.BtVisualitzar)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ImpMenPressupost"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Impressió pressupost"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RB1 As System.Windows.Forms.RadioButton
    Friend WithEvents RB3 As System.Windows.Forms.RadioButton
    Friend WithEvents RB2 As System.Windows.Forms.RadioButton
    Friend WithEvents BtExportar As System.Windows.Forms.Button
    Friend WithEvents BtImprimir As System.Windows.Forms.Button
    Friend WithEvents BtVisualitzar As System.Windows.Forms.Button
    Friend WithEvents PrintDialog As System.Windows.Forms.PrintDialog
End Class
