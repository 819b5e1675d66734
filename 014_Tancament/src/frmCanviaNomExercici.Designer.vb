<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCanviaNomExercici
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCanviaNomExercici))
        Me.txtNouNomExerici = New ControlsNetHermes.G2MaskedTextBox()
        Me.txtNomExercici = New ControlsNetHermes.G2MaskedTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.bCancelar = New System.Windows.Forms.Button()
        Me.bAcceptar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtNouNomExerici
        '
        Me.txtNouNomExerici.ColorFocus = System.Drawing.Color.LightGoldenrodYellow
        Me.txtNouNomExerici.Location = New System.Drawing.Point(189, 104)
        Me.txtNouNomExerici.MaxiLength = 0
        Me.txtNouNomExerici.Name = "txtNouNomExerici"
        Me.txtNouNomExerici.setNumericDecimal = False
        Me.txtNouNomExerici.setSenseSimbols = False
        Me.txtNouNomExerici.Size = New System.Drawing.Size(107, 20)
        Me.txtNouNomExerici.TabIndex = 0
        '
        'txtNomExercici
        '
        Me.txtNomExercici.BackColor = System.Drawing.SystemColors.Control
        Me.txtNomExercici.ColorFocus = System.Drawing.Color.LightGoldenrodYellow
        Me.txtNomExercici.Location = New System.Drawing.Point(189, 74)
        Me.txtNomExercici.MaxiLength = 0
        Me.txtNomExercici.Name = "txtNomExercici"
        Me.txtNomExercici.ReadOnly = True
        Me.txtNomExercici.setNumericDecimal = False
        Me.txtNomExercici.setSenseSimbols = False
        Me.txtNomExercici.Size = New System.Drawing.Size(107, 20)
        Me.txtNomExercici.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(81, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(106, 15)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Nou nom exercici:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(75, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(118, 15)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Nom exercici actual:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Location = New System.Drawing.Point(65, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(179, 16)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Modifiqui el nom de l'exercici"
        '
        'bCancelar
        '
        Me.bCancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bCancelar.Image = CType(resources.GetObject("bCancelar.Image"), System.Drawing.Image)
        Me.bCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bCancelar.Location = New System.Drawing.Point(193, 163)
        Me.bCancelar.Name = "bCancelar"
        Me.bCancelar.Size = New System.Drawing.Size(103, 23)
        Me.bCancelar.TabIndex = 11
        Me.bCancelar.Text = "Cancel·lar"
        Me.bCancelar.UseVisualStyleBackColor = True
        '
        'bAcceptar
        '
        Me.bAcceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAcceptar.Image = CType(resources.GetObject("bAcceptar.Image"), System.Drawing.Image)
        Me.bAcceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bAcceptar.Location = New System.Drawing.Point(84, 163)
        Me.bAcceptar.Name = "bAcceptar"
        Me.bAcceptar.Size = New System.Drawing.Size(106, 23)
        Me.bAcceptar.TabIndex = 10
        Me.bAcceptar.Text = "Acceptar"
        Me.bAcceptar.UseVisualStyleBackColor = True
        '
        'frmCanviaNomExercici
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(361, 210)
        Me.Controls.Add(Me.txtNouNomExerici)
        Me.Controls.Add(Me.txtNomExercici)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.bCancelar)
        Me.Controls.Add(Me.bAcceptar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCanviaNomExercici"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Canvia Nom Exercici"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtNouNomExerici As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents txtNomExercici As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents bCancelar As System.Windows.Forms.Button
    Friend WithEvents bAcceptar As System.Windows.Forms.Button
End Class
