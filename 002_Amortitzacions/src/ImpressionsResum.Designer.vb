<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImpressionsResum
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImpressionsResum))
        Me.RDBResumNormal = New System.Windows.Forms.RadioButton
        Me.RDBResumDetallat = New System.Windows.Forms.RadioButton
        Me.BTVisualitzar = New System.Windows.Forms.Button
        Me.TxtCompteMin = New ControlsNetHermes.G2MaskedTextBox
        Me.TxtCompteMax = New ControlsNetHermes.G2MaskedTextBox
        Me.TxtDescComp1 = New ControlsNetHermes.G2MaskedTextBox
        Me.TxtDescComp2 = New ControlsNetHermes.G2MaskedTextBox
        Me.BTAjuda1 = New System.Windows.Forms.Button
        Me.BTAjuda2 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.BTImprimir = New System.Windows.Forms.Button
        Me.BTExportar = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.PrintDialog = New System.Windows.Forms.PrintDialog
        Me.DataLimit = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.ckActius = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'RDBResumNormal
        '
        Me.RDBResumNormal.AutoSize = True
        Me.RDBResumNormal.Checked = True
        Me.RDBResumNormal.Location = New System.Drawing.Point(21, 19)
        Me.RDBResumNormal.Name = "RDBResumNormal"
        Me.RDBResumNormal.Size = New System.Drawing.Size(88, 17)
        Me.RDBResumNormal.TabIndex = 7
        Me.RDBResumNormal.TabStop = True
        Me.RDBResumNormal.Text = "Llistat &resumit"
        Me.RDBResumNormal.UseVisualStyleBackColor = True
        '
        'RDBResumDetallat
        '
        Me.RDBResumDetallat.AutoSize = True
        Me.RDBResumDetallat.Location = New System.Drawing.Point(21, 42)
        Me.RDBResumDetallat.Name = "RDBResumDetallat"
        Me.RDBResumDetallat.Size = New System.Drawing.Size(89, 17)
        Me.RDBResumDetallat.TabIndex = 8
        Me.RDBResumDetallat.Text = "Llistat &detallat"
        Me.RDBResumDetallat.UseVisualStyleBackColor = True
        '
        'BTVisualitzar
        '
        Me.BTVisualitzar.Image = My.Resources.Resources.Lupa2
        Me.BTVisualitzar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTVisualitzar.Location = New System.Drawing.Point(248, 201)
        Me.BTVisualitzar.Name = "BTVisualitzar"
        Me.BTVisualitzar.Size = New System.Drawing.Size(83, 23)
        Me.BTVisualitzar.TabIndex = 9
        Me.BTVisualitzar.Text = "&Visualitzar"
        Me.BTVisualitzar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTVisualitzar.UseVisualStyleBackColor = True
        '
        'TxtCompteMin
        '
        Me.TxtCompteMin.ColorFocus = System.Drawing.Color.Empty
        Me.TxtCompteMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCompteMin.Location = New System.Drawing.Point(10, 66)
        Me.TxtCompteMin.MaxiLength = 8
        Me.TxtCompteMin.Name = "TxtCompteMin"
        Me.TxtCompteMin.setNumericDecimal = True
        Me.TxtCompteMin.setSenseSimbols = False
        Me.TxtCompteMin.Size = New System.Drawing.Size(97, 22)
        Me.TxtCompteMin.TabIndex = 1
        '
        'TxtCompteMax
        '
        Me.TxtCompteMax.ColorFocus = System.Drawing.Color.Empty
        Me.TxtCompteMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCompteMax.Location = New System.Drawing.Point(10, 92)
        Me.TxtCompteMax.MaxiLength = 8
        Me.TxtCompteMax.Name = "TxtCompteMax"
        Me.TxtCompteMax.setNumericDecimal = True
        Me.TxtCompteMax.setSenseSimbols = False
        Me.TxtCompteMax.Size = New System.Drawing.Size(97, 22)
        Me.TxtCompteMax.TabIndex = 4
        '
        'TxtDescComp1
        '
        Me.TxtDescComp1.ColorFocus = System.Drawing.Color.Empty
        Me.TxtDescComp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescComp1.Location = New System.Drawing.Point(111, 66)
        Me.TxtDescComp1.MaxiLength = 0
        Me.TxtDescComp1.Name = "TxtDescComp1"
        Me.TxtDescComp1.setNumericDecimal = False
        Me.TxtDescComp1.setSenseSimbols = False
        Me.TxtDescComp1.Size = New System.Drawing.Size(378, 22)
        Me.TxtDescComp1.TabIndex = 2
        '
        'TxtDescComp2
        '
        Me.TxtDescComp2.ColorFocus = System.Drawing.Color.Empty
        Me.TxtDescComp2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescComp2.Location = New System.Drawing.Point(111, 92)
        Me.TxtDescComp2.MaxiLength = 0
        Me.TxtDescComp2.Name = "TxtDescComp2"
        Me.TxtDescComp2.setNumericDecimal = False
        Me.TxtDescComp2.setSenseSimbols = False
        Me.TxtDescComp2.Size = New System.Drawing.Size(378, 22)
        Me.TxtDescComp2.TabIndex = 5
        '
        'BTAjuda1
        '
        Me.BTAjuda1.Image = CType(resources.GetObject("BTAjuda1.Image"), System.Drawing.Image)
        Me.BTAjuda1.Location = New System.Drawing.Point(491, 66)
        Me.BTAjuda1.Name = "BTAjuda1"
        Me.BTAjuda1.Size = New System.Drawing.Size(20, 20)
        Me.BTAjuda1.TabIndex = 3
        Me.BTAjuda1.UseVisualStyleBackColor = True
        '
        'BTAjuda2
        '
        Me.BTAjuda2.Image = CType(resources.GetObject("BTAjuda2.Image"), System.Drawing.Image)
        Me.BTAjuda2.Location = New System.Drawing.Point(491, 92)
        Me.BTAjuda2.Name = "BTAjuda2"
        Me.BTAjuda2.Size = New System.Drawing.Size(20, 20)
        Me.BTAjuda2.TabIndex = 6
        Me.BTAjuda2.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RDBResumNormal)
        Me.GroupBox1.Controls.Add(Me.RDBResumDetallat)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 125)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(174, 78)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        '
        'BTImprimir
        '
        Me.BTImprimir.Image = My.Resources.Resources.Impressora
        Me.BTImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTImprimir.Location = New System.Drawing.Point(337, 201)
        Me.BTImprimir.Name = "BTImprimir"
        Me.BTImprimir.Size = New System.Drawing.Size(83, 23)
        Me.BTImprimir.TabIndex = 11
        Me.BTImprimir.Text = "&Imprimir"
        Me.BTImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTImprimir.UseVisualStyleBackColor = True
        '
        'BTExportar
        '
        Me.BTExportar.Image = My.Resources.Resources.Lupa2
        Me.BTExportar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTExportar.Location = New System.Drawing.Point(426, 201)
        Me.BTExportar.Name = "BTExportar"
        Me.BTExportar.Size = New System.Drawing.Size(83, 23)
        Me.BTExportar.TabIndex = 12
        Me.BTExportar.Text = "&Exportar"
        Me.BTExportar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTExportar.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Compte"
        '
        'PrintDialog
        '
        Me.PrintDialog.AllowSomePages = True
        Me.PrintDialog.UseEXDialog = True
        '
        'DataLimit
        '
        Me.DataLimit.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DataLimit.Location = New System.Drawing.Point(67, 12)
        Me.DataLimit.Name = "DataLimit"
        Me.DataLimit.Size = New System.Drawing.Size(85, 20)
        Me.DataLimit.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Mes límit"
        '
        'ckActius
        '
        Me.ckActius.AutoSize = True
        Me.ckActius.Checked = True
        Me.ckActius.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckActius.Location = New System.Drawing.Point(220, 139)
        Me.ckActius.Name = "ckActius"
        Me.ckActius.Size = New System.Drawing.Size(134, 17)
        Me.ckActius.TabIndex = 16
        Me.ckActius.Text = "Amortitzacions actives "
        Me.ckActius.UseVisualStyleBackColor = True
        '
        'ImpressionsResum
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(517, 236)
        Me.Controls.Add(Me.ckActius)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DataLimit)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BTExportar)
        Me.Controls.Add(Me.BTImprimir)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BTAjuda2)
        Me.Controls.Add(Me.BTAjuda1)
        Me.Controls.Add(Me.TxtDescComp2)
        Me.Controls.Add(Me.TxtDescComp1)
        Me.Controls.Add(Me.TxtCompteMax)
        Me.Controls.Add(Me.TxtCompteMin)
        Me.Controls.Add(Me.BTVisualitzar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ImpressionsResum"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Situació d'amortitzacions"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RDBResumNormal As System.Windows.Forms.RadioButton
    Friend WithEvents RDBResumDetallat As System.Windows.Forms.RadioButton
    Friend WithEvents BTVisualitzar As System.Windows.Forms.Button
    Friend WithEvents TxtCompteMin As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents TxtCompteMax As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents TxtDescComp1 As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents TxtDescComp2 As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents BTAjuda1 As System.Windows.Forms.Button
    Friend WithEvents BTAjuda2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents BTImprimir As System.Windows.Forms.Button
    Friend WithEvents BTExportar As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PrintDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents DataLimit As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ckActius As System.Windows.Forms.CheckBox
End Class
