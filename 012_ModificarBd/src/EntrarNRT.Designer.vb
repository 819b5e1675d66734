<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EntrarNRT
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EntrarNRT))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lInfo1 = New System.Windows.Forms.Label()
        Me.bCancelar = New System.Windows.Forms.Button()
        Me.bAcceptar = New System.Windows.Forms.Button()
        Me.txtNRT = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(349, 13)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "Aquest procés és indispensable pel correcte funcionament del programa."
        '
        'lInfo1
        '
        Me.lInfo1.AutoSize = True
        Me.lInfo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lInfo1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lInfo1.Location = New System.Drawing.Point(18, 9)
        Me.lInfo1.Name = "lInfo1"
        Me.lInfo1.Size = New System.Drawing.Size(376, 16)
        Me.lInfo1.TabIndex = 36
        Me.lInfo1.Text = "Entri els dígits númerics del NRT de la seva empresa"
        '
        'bCancelar
        '
        Me.bCancelar.Location = New System.Drawing.Point(297, 108)
        Me.bCancelar.Name = "bCancelar"
        Me.bCancelar.Size = New System.Drawing.Size(102, 23)
        Me.bCancelar.TabIndex = 35
        Me.bCancelar.Text = "Cancel·lar"
        Me.bCancelar.UseVisualStyleBackColor = True
        '
        'bAcceptar
        '
        Me.bAcceptar.Location = New System.Drawing.Point(177, 108)
        Me.bAcceptar.Name = "bAcceptar"
        Me.bAcceptar.Size = New System.Drawing.Size(104, 23)
        Me.bAcceptar.TabIndex = 34
        Me.bAcceptar.Text = "Acceptar"
        Me.bAcceptar.UseVisualStyleBackColor = True
        '
        'txtNRT
        '
        Me.txtNRT.Location = New System.Drawing.Point(48, 74)
        Me.txtNRT.MaxLength = 8
        Me.txtNRT.Name = "txtNRT"
        Me.txtNRT.Size = New System.Drawing.Size(127, 20)
        Me.txtNRT.TabIndex = 33
        '
        'EntrarNRT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(432, 155)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lInfo1)
        Me.Controls.Add(Me.bCancelar)
        Me.Controls.Add(Me.bAcceptar)
        Me.Controls.Add(Me.txtNRT)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EntrarNRT"
        Me.Text = "Entrar NRT"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lInfo1 As System.Windows.Forms.Label
    Friend WithEvents bCancelar As System.Windows.Forms.Button
    Friend WithEvents bAcceptar As System.Windows.Forms.Button
    Friend WithEvents txtNRT As System.Windows.Forms.TextBox
End Class
