<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIBAN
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIBAN))
        Me.btnOk = New System.Windows.Forms.Button()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.txtCheckIBAN = New System.Windows.Forms.TextBox()
        Me.chkSplitIBAN = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'btnOk
        '
        Me.btnOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.Location = New System.Drawing.Point(154, 114)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(80, 30)
        Me.btnOk.TabIndex = 0
        Me.btnOk.Text = "Ok"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(12, 9)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(256, 16)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "Entrar el codi IBAN del banc xxxxxxx"
        '
        'txtCheckIBAN
        '
        Me.txtCheckIBAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheckIBAN.Location = New System.Drawing.Point(31, 47)
        Me.txtCheckIBAN.Name = "txtCheckIBAN"
        Me.txtCheckIBAN.Size = New System.Drawing.Size(258, 21)
        Me.txtCheckIBAN.TabIndex = 2
        Me.txtCheckIBAN.Text = "XX00 0000 0000 0000 0000 0000 0000 0000"
        '
        'chkSplitIBAN
        '
        Me.chkSplitIBAN.AutoSize = True
        Me.chkSplitIBAN.Location = New System.Drawing.Point(31, 74)
        Me.chkSplitIBAN.Name = "chkSplitIBAN"
        Me.chkSplitIBAN.Size = New System.Drawing.Size(109, 17)
        Me.chkSplitIBAN.TabIndex = 3
        Me.chkSplitIBAN.Text = "Separar per blocs"
        Me.chkSplitIBAN.UseVisualStyleBackColor = True
        '
        'frmIBAN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(387, 153)
        Me.Controls.Add(Me.chkSplitIBAN)
        Me.Controls.Add(Me.txtCheckIBAN)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.btnOk)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmIBAN"
        Me.Text = "Entrar codi IBAN"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents txtCheckIBAN As System.Windows.Forms.TextBox
    Friend WithEvents chkSplitIBAN As System.Windows.Forms.CheckBox
End Class
