<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ValidarUsuari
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ValidarUsuari))
        Me.TxtNumUsr = New System.Windows.Forms.TextBox()
        Me.TxtNomUsr = New System.Windows.Forms.TextBox()
        Me.TxtPwd = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DTData = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BtAceptar = New System.Windows.Forms.Button()
        Me.fons = New System.Windows.Forms.PictureBox()
        Me.CBEmpreses = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        CType(Me.fons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtNumUsr
        '
        Me.TxtNumUsr.Location = New System.Drawing.Point(113, 33)
        Me.TxtNumUsr.Name = "TxtNumUsr"
        Me.TxtNumUsr.Size = New System.Drawing.Size(36, 20)
        Me.TxtNumUsr.TabIndex = 0
        '
        'TxtNomUsr
        '
        Me.TxtNomUsr.BackColor = System.Drawing.Color.White
        Me.TxtNomUsr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNomUsr.Location = New System.Drawing.Point(153, 33)
        Me.TxtNomUsr.Name = "TxtNomUsr"
        Me.TxtNomUsr.ReadOnly = True
        Me.TxtNomUsr.Size = New System.Drawing.Size(253, 20)
        Me.TxtNomUsr.TabIndex = 1
        '
        'TxtPwd
        '
        Me.TxtPwd.Location = New System.Drawing.Point(113, 59)
        Me.TxtPwd.MaxLength = 10
        Me.TxtPwd.Name = "TxtPwd"
        Me.TxtPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPwd.Size = New System.Drawing.Size(45, 20)
        Me.TxtPwd.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(60, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Usuari:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(26, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Contrasenya:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(48, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Empresa:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DTData
        '
        Me.DTData.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTData.Location = New System.Drawing.Point(113, 112)
        Me.DTData.Name = "DTData"
        Me.DTData.Size = New System.Drawing.Size(92, 20)
        Me.DTData.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(69, 116)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Data:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtAceptar
        '
        Me.BtAceptar.FlatAppearance.BorderSize = 0
        Me.BtAceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtAceptar.Image = My.Resources.Resources.PantallaLoginBoto1
        Me.BtAceptar.Location = New System.Drawing.Point(435, 133)
        Me.BtAceptar.Name = "BtAceptar"
        Me.BtAceptar.Size = New System.Drawing.Size(48, 48)
        Me.BtAceptar.TabIndex = 5
        Me.BtAceptar.UseVisualStyleBackColor = False
        '
        'fons
        '
        Me.fons.Image = My.Resources.Resources.G2_BOX2
        Me.fons.Location = New System.Drawing.Point(-1, 0)
        Me.fons.Name = "fons"
        Me.fons.Size = New System.Drawing.Size(510, 197)
        Me.fons.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.fons.TabIndex = 11
        Me.fons.TabStop = False
        '
        'CBEmpreses
        '
        Me.CBEmpreses.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CBEmpreses.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CBEmpreses.DropDownHeight = 350
        Me.CBEmpreses.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBEmpreses.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CBEmpreses.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEmpreses.FormattingEnabled = True
        Me.CBEmpreses.IntegralHeight = False
        Me.CBEmpreses.Location = New System.Drawing.Point(115, 85)
        Me.CBEmpreses.Name = "CBEmpreses"
        Me.CBEmpreses.Size = New System.Drawing.Size(291, 23)
        Me.CBEmpreses.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(113, 84)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(294, 25)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Label5"
        '
        'ValidarUsuari
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(510, 197)
        Me.Controls.Add(Me.CBEmpreses)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TxtNumUsr)
        Me.Controls.Add(Me.TxtNomUsr)
        Me.Controls.Add(Me.TxtPwd)
        Me.Controls.Add(Me.DTData)
        Me.Controls.Add(Me.BtAceptar)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.fons)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ValidarUsuari"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Connexió d'usuari"
        CType(Me.fons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxtNumUsr As System.Windows.Forms.TextBox
    Friend WithEvents TxtNomUsr As System.Windows.Forms.TextBox
    Friend WithEvents TxtPwd As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DTData As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents fons As System.Windows.Forms.PictureBox
    Friend WithEvents BtAceptar As System.Windows.Forms.Button
    Friend WithEvents CBEmpreses As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
