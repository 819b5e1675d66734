<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FiltreComptes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FiltreComptes))
        Me.TxtDescComp2 = New ControlsNetHermes.G2MaskedTextBox()
        Me.TxtCompteMax = New ControlsNetHermes.G2MaskedTextBox()
        Me.TxtDescComp1 = New ControlsNetHermes.G2MaskedTextBox()
        Me.TxtCompteMin = New ControlsNetHermes.G2MaskedTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbNeteja = New System.Windows.Forms.ToolStripButton()
        Me.PrintDialog = New System.Windows.Forms.PrintDialog()
        Me.btnExportar = New System.Windows.Forms.Button()
        Me.btnImprimir = New System.Windows.Forms.Button()
        Me.btnVisualitzar = New System.Windows.Forms.Button()
        Me.BtAjCompte2 = New System.Windows.Forms.Button()
        Me.BtAjCompte1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nudNivell = New System.Windows.Forms.NumericUpDown()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lOrdenar = New System.Windows.Forms.Label()
        Me.rbOrdenarNom = New System.Windows.Forms.RadioButton()
        Me.rbOrdenarCodi = New System.Windows.Forms.RadioButton()
        Me.DsGral = New Fitxers.DSMySql()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cbDadesOpcions = New System.Windows.Forms.CheckBox()
        Me.cbNRT = New System.Windows.Forms.CheckBox()
        Me.lDadesAMostrar = New System.Windows.Forms.Label()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.nudNivell, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.DsGral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtDescComp2
        '
        Me.TxtDescComp2.ColorFocus = System.Drawing.Color.Empty
        Me.TxtDescComp2.Location = New System.Drawing.Point(171, 78)
        Me.TxtDescComp2.MaxiLength = 50
        Me.TxtDescComp2.Name = "TxtDescComp2"
        Me.TxtDescComp2.setNumericDecimal = False
        Me.TxtDescComp2.setSenseSimbols = False
        Me.TxtDescComp2.Size = New System.Drawing.Size(378, 20)
        Me.TxtDescComp2.TabIndex = 14
        '
        'TxtCompteMax
        '
        Me.TxtCompteMax.ColorFocus = System.Drawing.Color.Empty
        Me.TxtCompteMax.Location = New System.Drawing.Point(79, 78)
        Me.TxtCompteMax.MaxiLength = 8
        Me.TxtCompteMax.Name = "TxtCompteMax"
        Me.TxtCompteMax.setNumericDecimal = True
        Me.TxtCompteMax.setSenseSimbols = False
        Me.TxtCompteMax.Size = New System.Drawing.Size(80, 20)
        Me.TxtCompteMax.TabIndex = 13
        '
        'TxtDescComp1
        '
        Me.TxtDescComp1.ColorFocus = System.Drawing.Color.Empty
        Me.TxtDescComp1.Location = New System.Drawing.Point(171, 38)
        Me.TxtDescComp1.MaxiLength = 50
        Me.TxtDescComp1.Name = "TxtDescComp1"
        Me.TxtDescComp1.setNumericDecimal = False
        Me.TxtDescComp1.setSenseSimbols = False
        Me.TxtDescComp1.Size = New System.Drawing.Size(378, 20)
        Me.TxtDescComp1.TabIndex = 9
        '
        'TxtCompteMin
        '
        Me.TxtCompteMin.ColorFocus = System.Drawing.Color.Empty
        Me.TxtCompteMin.Location = New System.Drawing.Point(79, 38)
        Me.TxtCompteMin.MaxiLength = 8
        Me.TxtCompteMin.Name = "TxtCompteMin"
        Me.TxtCompteMin.setNumericDecimal = True
        Me.TxtCompteMin.setSenseSimbols = False
        Me.TxtCompteMin.Size = New System.Drawing.Size(80, 20)
        Me.TxtCompteMin.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(19, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Al compte"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Del compte"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbNeteja})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(587, 25)
        Me.ToolStrip1.TabIndex = 17
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbNeteja
        '
        Me.tsbNeteja.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbNeteja.Image = My.Resources.Resources.Nou
        Me.tsbNeteja.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbNeteja.Name = "tsbNeteja"
        Me.tsbNeteja.Size = New System.Drawing.Size(23, 22)
        Me.tsbNeteja.Text = "Neteja"
        '
        'PrintDialog
        '
        Me.PrintDialog.UseEXDialog = True
        '
        'btnExportar
        '
        Me.btnExportar.Image = My.Resources.Resources.exp_16
        Me.btnExportar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExportar.Location = New System.Drawing.Point(461, 211)
        Me.btnExportar.Name = "btnExportar"
        Me.btnExportar.Size = New System.Drawing.Size(88, 26)
        Me.btnExportar.TabIndex = 19
        Me.btnExportar.Text = "&Exportar"
        Me.btnExportar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExportar.UseVisualStyleBackColor = True
        '
        'btnImprimir
        '
        Me.btnImprimir.Image = My.Resources.Resources.Impressora
        Me.btnImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImprimir.Location = New System.Drawing.Point(367, 211)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(88, 26)
        Me.btnImprimir.TabIndex = 18
        Me.btnImprimir.Text = "&Imprimir"
        Me.btnImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImprimir.UseVisualStyleBackColor = True
        '
        'btnVisualitzar
        '
        Me.btnVisualitzar.Image = My.Resources.Resources.Lupa2
        Me.btnVisualitzar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVisualitzar.Location = New System.Drawing.Point(273, 211)
        Me.btnVisualitzar.Name = "btnVisualitzar"
        Me.btnVisualitzar.Size = New System.Drawing.Size(88, 26)
        Me.btnVisualitzar.TabIndex = 16
        Me.btnVisualitzar.Text = "&Visualitzar"
        Me.btnVisualitzar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVisualitzar.UseVisualStyleBackColor = True
        '
        'BtAjCompte2
        '
        Me.BtAjCompte2.Image = My.Resources.Resources.Interrogant_NET_2
        Me.BtAjCompte2.Location = New System.Drawing.Point(555, 78)
        Me.BtAjCompte2.Name = "BtAjCompte2"
        Me.BtAjCompte2.Size = New System.Drawing.Size(20, 20)
        Me.BtAjCompte2.TabIndex = 15
        Me.BtAjCompte2.UseVisualStyleBackColor = True
        '
        'BtAjCompte1
        '
        Me.BtAjCompte1.Image = My.Resources.Resources.Interrogant_NET_2
        Me.BtAjCompte1.Location = New System.Drawing.Point(555, 38)
        Me.BtAjCompte1.Name = "BtAjCompte1"
        Me.BtAjCompte1.Size = New System.Drawing.Size(20, 20)
        Me.BtAjCompte1.TabIndex = 12
        Me.BtAjCompte1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(40, 121)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Nivell"
        '
        'nudNivell
        '
        Me.nudNivell.Location = New System.Drawing.Point(79, 119)
        Me.nudNivell.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.nudNivell.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudNivell.Name = "nudNivell"
        Me.nudNivell.Size = New System.Drawing.Size(33, 20)
        Me.nudNivell.TabIndex = 22
        Me.nudNivell.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lOrdenar)
        Me.Panel1.Controls.Add(Me.rbOrdenarNom)
        Me.Panel1.Controls.Add(Me.rbOrdenarCodi)
        Me.Panel1.Location = New System.Drawing.Point(333, 119)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(216, 76)
        Me.Panel1.TabIndex = 28
        Me.Panel1.Visible = False
        '
        'lOrdenar
        '
        Me.lOrdenar.AutoSize = True
        Me.lOrdenar.Location = New System.Drawing.Point(12, 6)
        Me.lOrdenar.Name = "lOrdenar"
        Me.lOrdenar.Size = New System.Drawing.Size(66, 13)
        Me.lOrdenar.TabIndex = 29
        Me.lOrdenar.Text = "Ordenar per:"
        '
        'rbOrdenarNom
        '
        Me.rbOrdenarNom.AutoSize = True
        Me.rbOrdenarNom.Location = New System.Drawing.Point(59, 51)
        Me.rbOrdenarNom.Name = "rbOrdenarNom"
        Me.rbOrdenarNom.Size = New System.Drawing.Size(50, 17)
        Me.rbOrdenarNom.TabIndex = 28
        Me.rbOrdenarNom.Text = "Nom "
        Me.rbOrdenarNom.UseVisualStyleBackColor = True
        '
        'rbOrdenarCodi
        '
        Me.rbOrdenarCodi.AutoSize = True
        Me.rbOrdenarCodi.Checked = True
        Me.rbOrdenarCodi.Location = New System.Drawing.Point(59, 28)
        Me.rbOrdenarCodi.Name = "rbOrdenarCodi"
        Me.rbOrdenarCodi.Size = New System.Drawing.Size(46, 17)
        Me.rbOrdenarCodi.TabIndex = 27
        Me.rbOrdenarCodi.TabStop = True
        Me.rbOrdenarCodi.Text = "Codi"
        Me.rbOrdenarCodi.UseVisualStyleBackColor = True
        '
        'DsGral
        '
        Me.DsGral.DataSetName = "DsGral"
        Me.DsGral.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.cbDadesOpcions)
        Me.Panel2.Controls.Add(Me.cbNRT)
        Me.Panel2.Controls.Add(Me.lDadesAMostrar)
        Me.Panel2.Location = New System.Drawing.Point(127, 119)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 76)
        Me.Panel2.TabIndex = 29
        '
        'cbDadesOpcions
        '
        Me.cbDadesOpcions.AutoSize = True
        Me.cbDadesOpcions.Location = New System.Drawing.Point(76, 50)
        Me.cbDadesOpcions.Name = "cbDadesOpcions"
        Me.cbDadesOpcions.Size = New System.Drawing.Size(105, 17)
        Me.cbDadesOpcions.TabIndex = 32
        Me.cbDadesOpcions.Text = "Dades opcionals"
        Me.cbDadesOpcions.UseVisualStyleBackColor = True
        '
        'cbNRT
        '
        Me.cbNRT.AutoSize = True
        Me.cbNRT.Checked = True
        Me.cbNRT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbNRT.Location = New System.Drawing.Point(76, 28)
        Me.cbNRT.Name = "cbNRT"
        Me.cbNRT.Size = New System.Drawing.Size(49, 17)
        Me.cbNRT.TabIndex = 31
        Me.cbNRT.Text = "NRT"
        Me.cbNRT.UseVisualStyleBackColor = True
        '
        'lDadesAMostrar
        '
        Me.lDadesAMostrar.AutoSize = True
        Me.lDadesAMostrar.Location = New System.Drawing.Point(3, 6)
        Me.lDadesAMostrar.Name = "lDadesAMostrar"
        Me.lDadesAMostrar.Size = New System.Drawing.Size(87, 13)
        Me.lDadesAMostrar.TabIndex = 30
        Me.lDadesAMostrar.Text = "Dades a mostrar:"
        '
        'FiltreComptes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(587, 254)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.nudNivell)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnExportar)
        Me.Controls.Add(Me.btnImprimir)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.btnVisualitzar)
        Me.Controls.Add(Me.BtAjCompte2)
        Me.Controls.Add(Me.BtAjCompte1)
        Me.Controls.Add(Me.TxtDescComp2)
        Me.Controls.Add(Me.TxtCompteMax)
        Me.Controls.Add(Me.TxtDescComp1)
        Me.Controls.Add(Me.TxtCompteMin)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FiltreComptes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Informe Pla De Comptes"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.nudNivell, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DsGral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtAjCompte2 As System.Windows.Forms.Button
    Friend WithEvents BtAjCompte1 As System.Windows.Forms.Button
    Friend WithEvents TxtDescComp2 As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents TxtCompteMax As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents TxtDescComp1 As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents TxtCompteMin As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DsGral As Fitxers.DSMySql
    Friend WithEvents btnVisualitzar As System.Windows.Forms.Button
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbNeteja As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnImprimir As System.Windows.Forms.Button
    Friend WithEvents btnExportar As System.Windows.Forms.Button
    Friend WithEvents PrintDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nudNivell As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lOrdenar As System.Windows.Forms.Label
    Friend WithEvents rbOrdenarNom As System.Windows.Forms.RadioButton
    Friend WithEvents rbOrdenarCodi As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cbDadesOpcions As System.Windows.Forms.CheckBox
    Friend WithEvents cbNRT As System.Windows.Forms.CheckBox
    Friend WithEvents lDadesAMostrar As System.Windows.Forms.Label
End Class
