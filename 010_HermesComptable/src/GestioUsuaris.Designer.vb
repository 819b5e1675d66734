<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GestioUsuaris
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GestioUsuaris))
        Me.Llempreses = New System.Windows.Forms.CheckedListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LlIdioma = New System.Windows.Forms.ComboBox()
        Me.LlNivell = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LblUsuari = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TBEines = New System.Windows.Forms.ToolStrip()
        Me.NouUsuari = New System.Windows.Forms.ToolStripButton()
        Me.TBTGuardar = New System.Windows.Forms.ToolStripButton()
        Me.TBTBorrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TBTVisualitzar = New System.Windows.Forms.ToolStripButton()
        Me.TBTImprimir = New System.Windows.Forms.ToolStripButton()
        Me.TBTExportar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BTAjudRef = New System.Windows.Forms.ToolStripButton()
        Me.BTAjudaCodi = New System.Windows.Forms.Button()
        Me.LlUsr = New System.Windows.Forms.ListBox()
        Me.TxtAlies = New G2NETControls.G2TextBox()
        Me.TxtPwd = New G2NETControls.G2TextBox()
        Me.TxtVPwd = New G2NETControls.G2TextBox()
        Me.TxtNom = New G2NETControls.G2TextBox()
        Me.BtExportar = New System.Windows.Forms.Button()
        Me.BtImprimir = New System.Windows.Forms.Button()
        Me.BtVisualitzar = New System.Windows.Forms.Button()
        Me.BTGuardar = New System.Windows.Forms.Button()
        Me.txtCodiUsr = New ControlsNetHermes.G2MaskedTextBox()
        Me.PrintDialog = New System.Windows.Forms.PrintDialog()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TBEines.SuspendLayout()
        Me.SuspendLayout()
        '
        'Llempreses
        '
        Me.Llempreses.CheckOnClick = True
        Me.Llempreses.FormattingEnabled = True
        Me.Llempreses.Location = New System.Drawing.Point(129, 222)
        Me.Llempreses.Name = "Llempreses"
        Me.Llempreses.Size = New System.Drawing.Size(299, 169)
        Me.Llempreses.TabIndex = 19
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(54, 218)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Empreses:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(53, 102)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Nom d'usuari:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(197, 81)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Àlies:"
        Me.Label3.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(55, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Contrasenya:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(14, 166)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Verificar Contrasenya:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(275, 199)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Idioma:"
        Me.Label6.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(87, 198)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(36, 13)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Nivell:"
        '
        'LlIdioma
        '
        Me.LlIdioma.FormattingEnabled = True
        Me.LlIdioma.Items.AddRange(New Object() {"Català", "Castellà", "Francès"})
        Me.LlIdioma.Location = New System.Drawing.Point(322, 193)
        Me.LlIdioma.Name = "LlIdioma"
        Me.LlIdioma.Size = New System.Drawing.Size(121, 21)
        Me.LlIdioma.TabIndex = 18
        Me.LlIdioma.Visible = False
        '
        'LlNivell
        '
        Me.LlNivell.FormattingEnabled = True
        Me.LlNivell.Items.AddRange(New Object() {"1-Usuari", "2-Administrador", "3-Reservat G2"})
        Me.LlNivell.Location = New System.Drawing.Point(129, 190)
        Me.LlNivell.Name = "LlNivell"
        Me.LlNivell.Size = New System.Drawing.Size(121, 21)
        Me.LlNivell.TabIndex = 16
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label8.Location = New System.Drawing.Point(0, 70)
        Me.Label8.Margin = New System.Windows.Forms.Padding(0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(551, 1)
        Me.Label8.TabIndex = 14
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(53, 38)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 13)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Codi d'usuari:"
        '
        'LblUsuari
        '
        Me.LblUsuari.AutoSize = True
        Me.LblUsuari.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LblUsuari.Location = New System.Drawing.Point(275, 53)
        Me.LblUsuari.Name = "LblUsuari"
        Me.LblUsuari.Size = New System.Drawing.Size(45, 13)
        Me.LblUsuari.TabIndex = 17
        Me.LblUsuari.Text = "Label10"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(214, 133)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 19
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(447, 38)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 18
        Me.PictureBox1.TabStop = False
        '
        'TBEines
        '
        Me.TBEines.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NouUsuari, Me.TBTGuardar, Me.TBTBorrar, Me.ToolStripSeparator1, Me.TBTVisualitzar, Me.TBTImprimir, Me.TBTExportar, Me.ToolStripSeparator2, Me.BTAjudRef})
        Me.TBEines.Location = New System.Drawing.Point(0, 0)
        Me.TBEines.Name = "TBEines"
        Me.TBEines.Size = New System.Drawing.Size(496, 25)
        Me.TBEines.TabIndex = 21
        Me.TBEines.Text = "ToolStrip1"
        '
        'NouUsuari
        '
        Me.NouUsuari.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NouUsuari.Image = CType(resources.GetObject("NouUsuari.Image"), System.Drawing.Image)
        Me.NouUsuari.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NouUsuari.Name = "NouUsuari"
        Me.NouUsuari.Size = New System.Drawing.Size(23, 22)
        Me.NouUsuari.ToolTipText = "Nou usuari"
        '
        'TBTGuardar
        '
        Me.TBTGuardar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTGuardar.Image = CType(resources.GetObject("TBTGuardar.Image"), System.Drawing.Image)
        Me.TBTGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTGuardar.Margin = New System.Windows.Forms.Padding(0)
        Me.TBTGuardar.Name = "TBTGuardar"
        Me.TBTGuardar.Size = New System.Drawing.Size(23, 25)
        Me.TBTGuardar.ToolTipText = "Guardar usuari"
        '
        'TBTBorrar
        '
        Me.TBTBorrar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTBorrar.Image = CType(resources.GetObject("TBTBorrar.Image"), System.Drawing.Image)
        Me.TBTBorrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTBorrar.Name = "TBTBorrar"
        Me.TBTBorrar.Size = New System.Drawing.Size(23, 22)
        Me.TBTBorrar.Text = "ToolStripButton2"
        Me.TBTBorrar.ToolTipText = "Eliminar usuari"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'TBTVisualitzar
        '
        Me.TBTVisualitzar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTVisualitzar.Image = My.Resources.Resources.Lupa2
        Me.TBTVisualitzar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTVisualitzar.Name = "TBTVisualitzar"
        Me.TBTVisualitzar.Size = New System.Drawing.Size(23, 22)
        Me.TBTVisualitzar.Text = "Previsualitzar impressió"
        Me.TBTVisualitzar.ToolTipText = "Visualitzar usuaris"
        '
        'TBTImprimir
        '
        Me.TBTImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTImprimir.Image = My.Resources.Resources.Impressora
        Me.TBTImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTImprimir.Name = "TBTImprimir"
        Me.TBTImprimir.Size = New System.Drawing.Size(23, 22)
        Me.TBTImprimir.Text = "Imprimir"
        Me.TBTImprimir.ToolTipText = "Imprimir usuaris"
        '
        'TBTExportar
        '
        Me.TBTExportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTExportar.Image = My.Resources.Resources.exp_16
        Me.TBTExportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTExportar.Name = "TBTExportar"
        Me.TBTExportar.Size = New System.Drawing.Size(23, 22)
        Me.TBTExportar.Text = "Exportar"
        Me.TBTExportar.ToolTipText = "Exportar usuaris"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'BTAjudRef
        '
        Me.BTAjudRef.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BTAjudRef.Image = My.Resources.Resources.Interrogant2_32x321
        Me.BTAjudRef.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BTAjudRef.Name = "BTAjudRef"
        Me.BTAjudRef.Size = New System.Drawing.Size(23, 22)
        Me.BTAjudRef.Text = "ToolStripButton1"
        Me.BTAjudRef.ToolTipText = "Ajuda usuaris"
        '
        'BTAjudaCodi
        '
        Me.BTAjudaCodi.Image = CType(resources.GetObject("BTAjudaCodi.Image"), System.Drawing.Image)
        Me.BTAjudaCodi.Location = New System.Drawing.Point(196, 33)
        Me.BTAjudaCodi.Name = "BTAjudaCodi"
        Me.BTAjudaCodi.Size = New System.Drawing.Size(24, 23)
        Me.BTAjudaCodi.TabIndex = 5
        Me.BTAjudaCodi.UseVisualStyleBackColor = True
        '
        'LlUsr
        '
        Me.LlUsr.FormattingEnabled = True
        Me.LlUsr.Location = New System.Drawing.Point(196, 33)
        Me.LlUsr.Name = "LlUsr"
        Me.LlUsr.Size = New System.Drawing.Size(163, 173)
        Me.LlUsr.TabIndex = 41
        Me.LlUsr.Visible = False
        '
        'TxtAlies
        '
        Me.TxtAlies.G2FiltraTecla = False
        Me.TxtAlies.Location = New System.Drawing.Point(235, 74)
        Me.TxtAlies.MaxLength = 15
        Me.TxtAlies.Name = "TxtAlies"
        Me.TxtAlies.Size = New System.Drawing.Size(100, 20)
        Me.TxtAlies.TabIndex = 4
        Me.TxtAlies.Visible = False
        '
        'TxtPwd
        '
        Me.TxtPwd.G2FiltraTecla = False
        Me.TxtPwd.Location = New System.Drawing.Point(130, 129)
        Me.TxtPwd.MaxLength = 10
        Me.TxtPwd.Name = "TxtPwd"
        Me.TxtPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPwd.Size = New System.Drawing.Size(80, 20)
        Me.TxtPwd.TabIndex = 14
        '
        'TxtVPwd
        '
        Me.TxtVPwd.G2FiltraTecla = False
        Me.TxtVPwd.Location = New System.Drawing.Point(130, 159)
        Me.TxtVPwd.MaxLength = 10
        Me.TxtVPwd.Name = "TxtVPwd"
        Me.TxtVPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtVPwd.Size = New System.Drawing.Size(80, 20)
        Me.TxtVPwd.TabIndex = 15
        '
        'TxtNom
        '
        Me.TxtNom.G2FiltraTecla = False
        Me.TxtNom.Location = New System.Drawing.Point(130, 99)
        Me.TxtNom.MaxLength = 25
        Me.TxtNom.Name = "TxtNom"
        Me.TxtNom.Size = New System.Drawing.Size(258, 20)
        Me.TxtNom.TabIndex = 13
        '
        'BtExportar
        '
        Me.BtExportar.Image = My.Resources.Resources.exp_16
        Me.BtExportar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtExportar.Location = New System.Drawing.Point(404, 434)
        Me.BtExportar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtExportar.Name = "BtExportar"
        Me.BtExportar.Size = New System.Drawing.Size(88, 26)
        Me.BtExportar.TabIndex = 31
        Me.BtExportar.Text = "&Exportar"
        Me.BtExportar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtExportar.UseVisualStyleBackColor = True
        '
        'BtImprimir
        '
        Me.BtImprimir.Image = My.Resources.Resources.Impressora
        Me.BtImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtImprimir.Location = New System.Drawing.Point(310, 434)
        Me.BtImprimir.Margin = New System.Windows.Forms.Padding(4)
        Me.BtImprimir.Name = "BtImprimir"
        Me.BtImprimir.Size = New System.Drawing.Size(88, 26)
        Me.BtImprimir.TabIndex = 30
        Me.BtImprimir.Text = "&Imprimir"
        Me.BtImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtImprimir.UseVisualStyleBackColor = True
        '
        'BtVisualitzar
        '
        Me.BtVisualitzar.Image = My.Resources.Resources.Lupa2
        Me.BtVisualitzar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtVisualitzar.Location = New System.Drawing.Point(214, 434)
        Me.BtVisualitzar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtVisualitzar.Name = "BtVisualitzar"
        Me.BtVisualitzar.Size = New System.Drawing.Size(88, 26)
        Me.BtVisualitzar.TabIndex = 29
        Me.BtVisualitzar.Text = "&Visualitzar"
        Me.BtVisualitzar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtVisualitzar.UseVisualStyleBackColor = True
        '
        'BTGuardar
        '
        Me.BTGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTGuardar.Image = My.Resources.Resources.Diskette
        Me.BTGuardar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTGuardar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BTGuardar.Location = New System.Drawing.Point(119, 435)
        Me.BTGuardar.Name = "BTGuardar"
        Me.BTGuardar.Size = New System.Drawing.Size(88, 26)
        Me.BTGuardar.TabIndex = 28
        Me.BTGuardar.Text = "&Guardar"
        Me.BTGuardar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTGuardar.UseVisualStyleBackColor = True
        '
        'txtCodiUsr
        '
        Me.txtCodiUsr.ColorFocus = System.Drawing.Color.Empty
        Me.txtCodiUsr.Location = New System.Drawing.Point(129, 35)
        Me.txtCodiUsr.MaxiLength = 5
        Me.txtCodiUsr.Name = "txtCodiUsr"
        Me.txtCodiUsr.setNumericDecimal = True
        Me.txtCodiUsr.setSenseSimbols = True
        Me.txtCodiUsr.Size = New System.Drawing.Size(61, 20)
        Me.txtCodiUsr.TabIndex = 40
        '
        'PrintDialog
        '
        Me.PrintDialog.AllowSomePages = True
        Me.PrintDialog.UseEXDialog = True
        '
        'GestioUsuaris
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(496, 473)
        Me.Controls.Add(Me.txtCodiUsr)
        Me.Controls.Add(Me.BTGuardar)
        Me.Controls.Add(Me.BtExportar)
        Me.Controls.Add(Me.BtImprimir)
        Me.Controls.Add(Me.BtVisualitzar)
        Me.Controls.Add(Me.LlUsr)
        Me.Controls.Add(Me.TxtVPwd)
        Me.Controls.Add(Me.TxtPwd)
        Me.Controls.Add(Me.TxtAlies)
        Me.Controls.Add(Me.BTAjudaCodi)
        Me.Controls.Add(Me.TBEines)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.LblUsuari)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.LlNivell)
        Me.Controls.Add(Me.LlIdioma)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Llempreses)
        Me.Controls.Add(Me.TxtNom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "GestioUsuaris"
        Me.Text = "Manteniment d'Usuaris"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TBEines.ResumeLayout(False)
        Me.TBEines.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Llempreses As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LlIdioma As System.Windows.Forms.ComboBox
    Friend WithEvents LlNivell As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LblUsuari As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents TBEines As System.Windows.Forms.ToolStrip
    Friend WithEvents TBTGuardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBTBorrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BTAjudaCodi As System.Windows.Forms.Button
    Friend WithEvents NouUsuari As System.Windows.Forms.ToolStripButton
    Friend WithEvents LlUsr As System.Windows.Forms.ListBox
    Friend WithEvents TxtAlies As G2NETControls.G2TextBox
    Friend WithEvents TxtPwd As G2NETControls.G2TextBox
    Friend WithEvents TxtVPwd As G2NETControls.G2TextBox
    Friend WithEvents TxtNom As G2NETControls.G2TextBox
    Friend WithEvents TBTVisualitzar As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBTImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBTExportar As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtExportar As System.Windows.Forms.Button
    Friend WithEvents BtImprimir As System.Windows.Forms.Button
    Friend WithEvents BtVisualitzar As System.Windows.Forms.Button
    Friend WithEvents BTGuardar As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BTAjudRef As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtCodiUsr As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents PrintDialog As System.Windows.Forms.PrintDialog
End Class
