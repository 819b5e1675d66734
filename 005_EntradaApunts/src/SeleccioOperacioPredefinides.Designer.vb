<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SeleccioOperacioPredefinides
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SeleccioOperacioPredefinides))
        Me.PrintDialog = New System.Windows.Forms.PrintDialog
        Me.TxtOpMax = New ControlsNetHermes.G2MaskedTextBox
        Me.TxtOpMin = New ControlsNetHermes.G2MaskedTextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.BTGraellaApunts = New System.Windows.Forms.Button
        Me.BtExportar = New System.Windows.Forms.Button
        Me.BtImprimir = New System.Windows.Forms.Button
        Me.BtVisualitzar = New System.Windows.Forms.Button
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.TBTNou = New System.Windows.Forms.ToolStripButton
        Me.gbFiltre = New System.Windows.Forms.GroupBox
        Me.rbActives = New System.Windows.Forms.RadioButton
        Me.rbInactives = New System.Windows.Forms.RadioButton
        Me.rbTotes = New System.Windows.Forms.RadioButton
        Me.ToolStrip1.SuspendLayout()
        Me.gbFiltre.SuspendLayout()
        Me.SuspendLayout()
        '
        'PrintDialog
        '
        Me.PrintDialog.UseEXDialog = True
        '
        'TxtOpMax
        '
        Me.TxtOpMax.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtOpMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOpMax.Location = New System.Drawing.Point(296, 83)
        Me.TxtOpMax.MaxiLength = 6
        Me.TxtOpMax.Name = "TxtOpMax"
        Me.TxtOpMax.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtOpMax.setNumericDecimal = True
        Me.TxtOpMax.setSenseSimbols = False
        Me.TxtOpMax.Size = New System.Drawing.Size(83, 21)
        Me.TxtOpMax.TabIndex = 4
        Me.TxtOpMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtOpMin
        '
        Me.TxtOpMin.BackColor = System.Drawing.Color.White
        Me.TxtOpMin.ColorFocus = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtOpMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOpMin.Location = New System.Drawing.Point(116, 83)
        Me.TxtOpMin.MaxiLength = 6
        Me.TxtOpMin.Name = "TxtOpMin"
        Me.TxtOpMin.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtOpMin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtOpMin.setNumericDecimal = True
        Me.TxtOpMin.setSenseSimbols = False
        Me.TxtOpMin.Size = New System.Drawing.Size(83, 21)
        Me.TxtOpMin.TabIndex = 3
        Me.TxtOpMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(203, 86)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 13)
        Me.Label2.TabIndex = 203
        Me.Label2.Text = "fins a la operació"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 86)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 13)
        Me.Label1.TabIndex = 202
        Me.Label1.Text = "Des de la operació"
        '
        'BTGraellaApunts
        '
        Me.BTGraellaApunts.Image = My.Resources.Resources.grid_split_cells
        Me.BTGraellaApunts.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTGraellaApunts.Location = New System.Drawing.Point(15, 120)
        Me.BTGraellaApunts.Margin = New System.Windows.Forms.Padding(4)
        Me.BTGraellaApunts.Name = "BTGraellaApunts"
        Me.BTGraellaApunts.Size = New System.Drawing.Size(88, 26)
        Me.BTGraellaApunts.TabIndex = 5
        Me.BTGraellaApunts.Text = "&Modificar"
        Me.BTGraellaApunts.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTGraellaApunts.UseVisualStyleBackColor = True
        '
        'BtExportar
        '
        Me.BtExportar.Image = My.Resources.Resources.exp_16
        Me.BtExportar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtExportar.Location = New System.Drawing.Point(303, 120)
        Me.BtExportar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtExportar.Name = "BtExportar"
        Me.BtExportar.Size = New System.Drawing.Size(88, 26)
        Me.BtExportar.TabIndex = 8
        Me.BtExportar.Text = "&Exportar"
        Me.BtExportar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtExportar.UseVisualStyleBackColor = True
        '
        'BtImprimir
        '
        Me.BtImprimir.Image = My.Resources.Resources.Impressora
        Me.BtImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtImprimir.Location = New System.Drawing.Point(207, 120)
        Me.BtImprimir.Margin = New System.Windows.Forms.Padding(4)
        Me.BtImprimir.Name = "BtImprimir"
        Me.BtImprimir.Size = New System.Drawing.Size(88, 26)
        Me.BtImprimir.TabIndex = 7
        Me.BtImprimir.Text = "&Imprimir"
        Me.BtImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtImprimir.UseVisualStyleBackColor = True
        '
        'BtVisualitzar
        '
        Me.BtVisualitzar.Image = My.Resources.Resources.Lupa2
        Me.BtVisualitzar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtVisualitzar.Location = New System.Drawing.Point(111, 120)
        Me.BtVisualitzar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtVisualitzar.Name = "BtVisualitzar"
        Me.BtVisualitzar.Size = New System.Drawing.Size(88, 26)
        Me.BtVisualitzar.TabIndex = 6
        Me.BtVisualitzar.Text = "&Visualitzar"
        Me.BtVisualitzar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtVisualitzar.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TBTNou})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(404, 25)
        Me.ToolStrip1.TabIndex = 204
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TBTNou
        '
        Me.TBTNou.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTNou.Image = My.Resources.Resources.Nou
        Me.TBTNou.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTNou.Name = "TBTNou"
        Me.TBTNou.Size = New System.Drawing.Size(23, 22)
        Me.TBTNou.Text = "Neteja pantalla"
        '
        'gbFiltre
        '
        Me.gbFiltre.Controls.Add(Me.rbTotes)
        Me.gbFiltre.Controls.Add(Me.rbInactives)
        Me.gbFiltre.Controls.Add(Me.rbActives)
        Me.gbFiltre.Location = New System.Drawing.Point(15, 28)
        Me.gbFiltre.Name = "gbFiltre"
        Me.gbFiltre.Size = New System.Drawing.Size(204, 49)
        Me.gbFiltre.TabIndex = 205
        Me.gbFiltre.TabStop = False
        '
        'rbActives
        '
        Me.rbActives.AutoSize = True
        Me.rbActives.Checked = True
        Me.rbActives.Location = New System.Drawing.Point(6, 19)
        Me.rbActives.Name = "rbActives"
        Me.rbActives.Size = New System.Drawing.Size(60, 17)
        Me.rbActives.TabIndex = 0
        Me.rbActives.TabStop = True
        Me.rbActives.Text = "Actives"
        Me.rbActives.UseVisualStyleBackColor = True
        '
        'rbInactives
        '
        Me.rbInactives.AutoSize = True
        Me.rbInactives.Location = New System.Drawing.Point(72, 19)
        Me.rbInactives.Name = "rbInactives"
        Me.rbInactives.Size = New System.Drawing.Size(68, 17)
        Me.rbInactives.TabIndex = 1
        Me.rbInactives.Text = "Inactives"
        Me.rbInactives.UseVisualStyleBackColor = True
        '
        'rbTotes
        '
        Me.rbTotes.AutoSize = True
        Me.rbTotes.Location = New System.Drawing.Point(146, 19)
        Me.rbTotes.Name = "rbTotes"
        Me.rbTotes.Size = New System.Drawing.Size(52, 17)
        Me.rbTotes.TabIndex = 2
        Me.rbTotes.Text = "Totes"
        Me.rbTotes.UseVisualStyleBackColor = True
        '
        'SeleccioOperacioPredefinides
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(404, 157)
        Me.Controls.Add(Me.gbFiltre)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.BTGraellaApunts)
        Me.Controls.Add(Me.TxtOpMax)
        Me.Controls.Add(Me.TxtOpMin)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BtExportar)
        Me.Controls.Add(Me.BtImprimir)
        Me.Controls.Add(Me.BtVisualitzar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "SeleccioOperacioPredefinides"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Filtratge d'operacions predefinides"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.gbFiltre.ResumeLayout(False)
        Me.gbFiltre.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtExportar As System.Windows.Forms.Button
    Friend WithEvents BtImprimir As System.Windows.Forms.Button
    Friend WithEvents BtVisualitzar As System.Windows.Forms.Button
    Friend WithEvents PrintDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents TxtOpMax As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents TxtOpMin As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BTGraellaApunts As System.Windows.Forms.Button
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TBTNou As System.Windows.Forms.ToolStripButton
    Friend WithEvents gbFiltre As System.Windows.Forms.GroupBox
    Friend WithEvents rbTotes As System.Windows.Forms.RadioButton
    Friend WithEvents rbInactives As System.Windows.Forms.RadioButton
    Friend WithEvents rbActives As System.Windows.Forms.RadioButton
End Class
