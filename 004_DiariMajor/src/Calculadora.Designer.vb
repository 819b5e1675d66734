<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Calculadora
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Calculadora))
        Me.btn7 = New System.Windows.Forms.Button
        Me.btn8 = New System.Windows.Forms.Button
        Me.btn9 = New System.Windows.Forms.Button
        Me.btn4 = New System.Windows.Forms.Button
        Me.btn5 = New System.Windows.Forms.Button
        Me.btn2 = New System.Windows.Forms.Button
        Me.btn6 = New System.Windows.Forms.Button
        Me.btn1 = New System.Windows.Forms.Button
        Me.btn3 = New System.Windows.Forms.Button
        Me.btnComa = New System.Windows.Forms.Button
        Me.btn0 = New System.Windows.Forms.Button
        Me.btnRes = New System.Windows.Forms.Button
        Me.btnDiv = New System.Windows.Forms.Button
        Me.btnNeteja = New System.Windows.Forms.Button
        Me.btnMul = New System.Windows.Forms.Button
        Me.btnIgual = New System.Windows.Forms.Button
        Me.btnSum = New System.Windows.Forms.Button
        Me.lblResultat = New System.Windows.Forms.Label
        Me.btnSigne = New System.Windows.Forms.Button
        Me.btnRetorna = New System.Windows.Forms.Button
        Me.btnEsborra = New System.Windows.Forms.Button
        Me.lblCalcul = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btn7
        '
        Me.btn7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn7.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btn7.Location = New System.Drawing.Point(12, 85)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(32, 32)
        Me.btn7.TabIndex = 1
        Me.btn7.TabStop = False
        Me.btn7.Text = "7"
        Me.btn7.UseVisualStyleBackColor = True
        '
        'btn8
        '
        Me.btn8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btn8.Location = New System.Drawing.Point(48, 85)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(32, 32)
        Me.btn8.TabIndex = 2
        Me.btn8.TabStop = False
        Me.btn8.Text = "8"
        Me.btn8.UseVisualStyleBackColor = True
        '
        'btn9
        '
        Me.btn9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn9.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btn9.Location = New System.Drawing.Point(84, 85)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(32, 32)
        Me.btn9.TabIndex = 3
        Me.btn9.TabStop = False
        Me.btn9.Text = "9"
        Me.btn9.UseVisualStyleBackColor = True
        '
        'btn4
        '
        Me.btn4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btn4.Location = New System.Drawing.Point(12, 121)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(32, 32)
        Me.btn4.TabIndex = 4
        Me.btn4.TabStop = False
        Me.btn4.Text = "4"
        Me.btn4.UseVisualStyleBackColor = True
        '
        'btn5
        '
        Me.btn5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btn5.Location = New System.Drawing.Point(48, 121)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(32, 32)
        Me.btn5.TabIndex = 5
        Me.btn5.TabStop = False
        Me.btn5.Text = "5"
        Me.btn5.UseVisualStyleBackColor = True
        '
        'btn2
        '
        Me.btn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btn2.Location = New System.Drawing.Point(48, 157)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(32, 32)
        Me.btn2.TabIndex = 6
        Me.btn2.TabStop = False
        Me.btn2.Text = "2"
        Me.btn2.UseVisualStyleBackColor = True
        '
        'btn6
        '
        Me.btn6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn6.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btn6.Location = New System.Drawing.Point(84, 121)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(32, 32)
        Me.btn6.TabIndex = 7
        Me.btn6.TabStop = False
        Me.btn6.Text = "6"
        Me.btn6.UseVisualStyleBackColor = True
        '
        'btn1
        '
        Me.btn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btn1.Location = New System.Drawing.Point(12, 157)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(32, 32)
        Me.btn1.TabIndex = 8
        Me.btn1.TabStop = False
        Me.btn1.Text = "1"
        Me.btn1.UseVisualStyleBackColor = True
        '
        'btn3
        '
        Me.btn3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btn3.Location = New System.Drawing.Point(84, 157)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(32, 32)
        Me.btn3.TabIndex = 9
        Me.btn3.TabStop = False
        Me.btn3.Text = "3"
        Me.btn3.UseVisualStyleBackColor = True
        '
        'btnComa
        '
        Me.btnComa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnComa.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btnComa.Location = New System.Drawing.Point(84, 193)
        Me.btnComa.Name = "btnComa"
        Me.btnComa.Size = New System.Drawing.Size(32, 32)
        Me.btnComa.TabIndex = 10
        Me.btnComa.TabStop = False
        Me.btnComa.Text = ","
        Me.btnComa.UseVisualStyleBackColor = True
        '
        'btn0
        '
        Me.btn0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn0.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btn0.Location = New System.Drawing.Point(12, 193)
        Me.btn0.Name = "btn0"
        Me.btn0.Size = New System.Drawing.Size(32, 32)
        Me.btn0.TabIndex = 11
        Me.btn0.TabStop = False
        Me.btn0.Text = "0"
        Me.btn0.UseVisualStyleBackColor = True
        '
        'btnRes
        '
        Me.btnRes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRes.ForeColor = System.Drawing.Color.Red
        Me.btnRes.Location = New System.Drawing.Point(161, 121)
        Me.btnRes.Name = "btnRes"
        Me.btnRes.Size = New System.Drawing.Size(32, 32)
        Me.btnRes.TabIndex = 12
        Me.btnRes.TabStop = False
        Me.btnRes.Text = "-"
        Me.btnRes.UseVisualStyleBackColor = True
        '
        'btnDiv
        '
        Me.btnDiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDiv.ForeColor = System.Drawing.Color.Red
        Me.btnDiv.Location = New System.Drawing.Point(125, 121)
        Me.btnDiv.Name = "btnDiv"
        Me.btnDiv.Size = New System.Drawing.Size(32, 32)
        Me.btnDiv.TabIndex = 13
        Me.btnDiv.TabStop = False
        Me.btnDiv.Text = "/"
        Me.btnDiv.UseVisualStyleBackColor = True
        '
        'btnNeteja
        '
        Me.btnNeteja.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNeteja.ForeColor = System.Drawing.Color.Red
        Me.btnNeteja.Location = New System.Drawing.Point(161, 85)
        Me.btnNeteja.Name = "btnNeteja"
        Me.btnNeteja.Size = New System.Drawing.Size(32, 32)
        Me.btnNeteja.TabIndex = 15
        Me.btnNeteja.TabStop = False
        Me.btnNeteja.Text = "C"
        Me.btnNeteja.UseVisualStyleBackColor = True
        '
        'btnMul
        '
        Me.btnMul.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMul.ForeColor = System.Drawing.Color.Red
        Me.btnMul.Location = New System.Drawing.Point(125, 157)
        Me.btnMul.Name = "btnMul"
        Me.btnMul.Size = New System.Drawing.Size(32, 32)
        Me.btnMul.TabIndex = 16
        Me.btnMul.TabStop = False
        Me.btnMul.Text = "x"
        Me.btnMul.UseVisualStyleBackColor = True
        '
        'btnIgual
        '
        Me.btnIgual.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIgual.ForeColor = System.Drawing.Color.Red
        Me.btnIgual.Location = New System.Drawing.Point(125, 193)
        Me.btnIgual.Name = "btnIgual"
        Me.btnIgual.Size = New System.Drawing.Size(32, 32)
        Me.btnIgual.TabIndex = 17
        Me.btnIgual.TabStop = False
        Me.btnIgual.Text = "="
        Me.btnIgual.UseVisualStyleBackColor = True
        '
        'btnSum
        '
        Me.btnSum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSum.ForeColor = System.Drawing.Color.Red
        Me.btnSum.Location = New System.Drawing.Point(161, 157)
        Me.btnSum.Name = "btnSum"
        Me.btnSum.Size = New System.Drawing.Size(32, 32)
        Me.btnSum.TabIndex = 19
        Me.btnSum.TabStop = False
        Me.btnSum.Text = "+"
        Me.btnSum.UseVisualStyleBackColor = True
        '
        'lblResultat
        '
        Me.lblResultat.BackColor = System.Drawing.Color.White
        Me.lblResultat.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResultat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResultat.Location = New System.Drawing.Point(12, 57)
        Me.lblResultat.Name = "lblResultat"
        Me.lblResultat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblResultat.Size = New System.Drawing.Size(181, 22)
        Me.lblResultat.TabIndex = 0
        Me.lblResultat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSigne
        '
        Me.btnSigne.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSigne.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btnSigne.Location = New System.Drawing.Point(48, 193)
        Me.btnSigne.Name = "btnSigne"
        Me.btnSigne.Size = New System.Drawing.Size(32, 32)
        Me.btnSigne.TabIndex = 20
        Me.btnSigne.TabStop = False
        Me.btnSigne.Text = "+/-"
        Me.btnSigne.UseVisualStyleBackColor = True
        '
        'btnRetorna
        '
        Me.btnRetorna.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRetorna.ForeColor = System.Drawing.Color.Red
        Me.btnRetorna.Image = My.Resources.Resources.Desfer
        Me.btnRetorna.Location = New System.Drawing.Point(161, 193)
        Me.btnRetorna.Name = "btnRetorna"
        Me.btnRetorna.Size = New System.Drawing.Size(32, 32)
        Me.btnRetorna.TabIndex = 21
        Me.btnRetorna.TabStop = False
        Me.btnRetorna.Tag = ""
        Me.btnRetorna.UseVisualStyleBackColor = True
        '
        'btnEsborra
        '
        Me.btnEsborra.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEsborra.ForeColor = System.Drawing.Color.Red
        Me.btnEsborra.Location = New System.Drawing.Point(125, 85)
        Me.btnEsborra.Name = "btnEsborra"
        Me.btnEsborra.Size = New System.Drawing.Size(32, 32)
        Me.btnEsborra.TabIndex = 22
        Me.btnEsborra.TabStop = False
        Me.btnEsborra.Text = "<"
        Me.btnEsborra.UseVisualStyleBackColor = True
        '
        'lblCalcul
        '
        Me.lblCalcul.BackColor = System.Drawing.Color.White
        Me.lblCalcul.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCalcul.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalcul.Location = New System.Drawing.Point(12, 7)
        Me.lblCalcul.Name = "lblCalcul"
        Me.lblCalcul.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCalcul.Size = New System.Drawing.Size(181, 50)
        Me.lblCalcul.TabIndex = 23
        Me.lblCalcul.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Calculadora
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(204, 231)
        Me.Controls.Add(Me.lblCalcul)
        Me.Controls.Add(Me.lblResultat)
        Me.Controls.Add(Me.btnEsborra)
        Me.Controls.Add(Me.btnNeteja)
        Me.Controls.Add(Me.btnSum)
        Me.Controls.Add(Me.btnRes)
        Me.Controls.Add(Me.btnMul)
        Me.Controls.Add(Me.btnDiv)
        Me.Controls.Add(Me.btnIgual)
        Me.Controls.Add(Me.btnSigne)
        Me.Controls.Add(Me.btnComa)
        Me.Controls.Add(Me.btnRetorna)
        Me.Controls.Add(Me.btn0)
        Me.Controls.Add(Me.btn1)
        Me.Controls.Add(Me.btn2)
        Me.Controls.Add(Me.btn3)
        Me.Controls.Add(Me.btn4)
        Me.Controls.Add(Me.btn5)
        Me.Controls.Add(Me.btn6)
        Me.Controls.Add(Me.btn7)
        Me.Controls.Add(Me.btn8)
        Me.Controls.Add(Me.btn9)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Calculadora"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Calculadora HG2"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn7 As System.Windows.Forms.Button
    Friend WithEvents btn8 As System.Windows.Forms.Button
    Friend WithEvents btn9 As System.Windows.Forms.Button
    Friend WithEvents btn4 As System.Windows.Forms.Button
    Friend WithEvents btn5 As System.Windows.Forms.Button
    Friend WithEvents btn2 As System.Windows.Forms.Button
    Friend WithEvents btn6 As System.Windows.Forms.Button
    Friend WithEvents btn1 As System.Windows.Forms.Button
    Friend WithEvents btn3 As System.Windows.Forms.Button
    Friend WithEvents btnComa As System.Windows.Forms.Button
    Friend WithEvents btn0 As System.Windows.Forms.Button
    Friend WithEvents btnRes As System.Windows.Forms.Button
    Friend WithEvents btnDiv As System.Windows.Forms.Button
    Friend WithEvents btnNeteja As System.Windows.Forms.Button
    Friend WithEvents btnMul As System.Windows.Forms.Button
    Friend WithEvents btnIgual As System.Windows.Forms.Button
    Friend WithEvents btnSum As System.Windows.Forms.Button
    Friend WithEvents lblResultat As System.Windows.Forms.Label
    Friend WithEvents btnSigne As System.Windows.Forms.Button
    Friend WithEvents btnRetorna As System.Windows.Forms.Button
    Friend WithEvents btnEsborra As System.Windows.Forms.Button
    Friend WithEvents lblCalcul As System.Windows.Forms.Label
End Class
