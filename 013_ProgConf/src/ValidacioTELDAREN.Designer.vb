<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ValidacioTELDAREN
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ValidacioTELDAREN))
        Me.BTAcceptar = New System.Windows.Forms.Button()
        Me.Contrasenya = New System.Windows.Forms.Label()
        Me.TXTPwd = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'BTAcceptar
        '
        Me.BTAcceptar.Location = New System.Drawing.Point(190, 18)
        Me.BTAcceptar.Name = "BTAcceptar"
        Me.BTAcceptar.Size = New System.Drawing.Size(75, 23)
        Me.BTAcceptar.TabIndex = 2
        Me.BTAcceptar.Text = "Acceptar"
        Me.BTAcceptar.UseVisualStyleBackColor = True
        '
        'Contrasenya
        '
        Me.Contrasenya.AutoSize = True
        Me.Contrasenya.Location = New System.Drawing.Point(12, 23)
        Me.Contrasenya.Name = "Contrasenya"
        Me.Contrasenya.Size = New System.Drawing.Size(66, 13)
        Me.Contrasenya.TabIndex = 6
        Me.Contrasenya.Text = "Contrasenya"
        '
        'TXTPwd
        '
        Me.TXTPwd.Location = New System.Drawing.Point(84, 20)
        Me.TXTPwd.Name = "TXTPwd"
        Me.TXTPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TXTPwd.Size = New System.Drawing.Size(100, 20)
        Me.TXTPwd.TabIndex = 1
        '
        'ValidacioTELDAREN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 63)
        Me.Controls.Add(Me.TXTPwd)
        Me.Controls.Add(Me.Contrasenya)
        Me.Controls.Add(Me.BTAcceptar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ValidacioTELDAREN"
        Me.Text = "Validació TELDAREN"
        Me.ResumeLayout(False)
        Me.PerformLayout

End Sub
    Friend WithEvents BTAcceptar As System.Windows.Forms.Button
    Friend WithEvents Contrasenya As System.Windows.Forms.Label
    Friend WithEvents TXTPwd As System.Windows.Forms.TextBox
End Class
