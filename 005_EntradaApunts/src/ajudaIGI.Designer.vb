<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ajudaIGI
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtBase = New G2NETControls.G2TextBox()
        Me.txtIGI = New G2NETControls.G2TextBox()
        Me.txtImportIGI = New G2NETControls.G2TextBox()
        Me.lBase = New System.Windows.Forms.Label()
        Me.lIGI = New System.Windows.Forms.Label()
        Me.lImportIGI = New System.Windows.Forms.Label()
        Me.bOK = New System.Windows.Forms.Button()
        Me.bCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtBase
        '
        Me.txtBase.G2FiltraTecla = True
        Me.txtBase.Location = New System.Drawing.Point(38, 37)
        Me.txtBase.Name = "txtBase"
        Me.txtBase.Size = New System.Drawing.Size(135, 20)
        Me.txtBase.TabIndex = 6
        Me.txtBase.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIGI
        '
        Me.txtIGI.BackColor = System.Drawing.SystemColors.Control
        Me.txtIGI.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtIGI.G2FiltraTecla = False
        Me.txtIGI.Location = New System.Drawing.Point(38, 92)
        Me.txtIGI.Name = "txtIGI"
        Me.txtIGI.ReadOnly = True
        Me.txtIGI.Size = New System.Drawing.Size(135, 20)
        Me.txtIGI.TabIndex = 7
        Me.txtIGI.TabStop = False
        Me.txtIGI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtImportIGI
        '
        Me.txtImportIGI.BackColor = System.Drawing.SystemColors.Control
        Me.txtImportIGI.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtImportIGI.G2FiltraTecla = False
        Me.txtImportIGI.Location = New System.Drawing.Point(38, 136)
        Me.txtImportIGI.Name = "txtImportIGI"
        Me.txtImportIGI.ReadOnly = True
        Me.txtImportIGI.Size = New System.Drawing.Size(135, 20)
        Me.txtImportIGI.TabIndex = 8
        Me.txtImportIGI.TabStop = False
        Me.txtImportIGI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lBase
        '
        Me.lBase.AutoSize = True
        Me.lBase.Location = New System.Drawing.Point(35, 21)
        Me.lBase.Name = "lBase"
        Me.lBase.Size = New System.Drawing.Size(80, 13)
        Me.lBase.TabIndex = 203
        Me.lBase.Text = "Base tributació:"
        '
        'lIGI
        '
        Me.lIGI.AutoSize = True
        Me.lIGI.Location = New System.Drawing.Point(35, 76)
        Me.lIGI.Name = "lIGI"
        Me.lIGI.Size = New System.Drawing.Size(32, 13)
        Me.lIGI.TabIndex = 204
        Me.lIGI.Text = "%IGI:"
        '
        'lImportIGI
        '
        Me.lImportIGI.AutoSize = True
        Me.lImportIGI.Location = New System.Drawing.Point(35, 120)
        Me.lImportIGI.Name = "lImportIGI"
        Me.lImportIGI.Size = New System.Drawing.Size(56, 13)
        Me.lImportIGI.TabIndex = 205
        Me.lImportIGI.Text = "Import IGI:"
        '
        'bOK
        '
        Me.bOK.Location = New System.Drawing.Point(25, 184)
        Me.bOK.Name = "bOK"
        Me.bOK.Size = New System.Drawing.Size(88, 23)
        Me.bOK.TabIndex = 206
        Me.bOK.Text = "Acceptar"
        Me.bOK.UseVisualStyleBackColor = True
        '
        'bCancel
        '
        Me.bCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bCancel.Location = New System.Drawing.Point(119, 185)
        Me.bCancel.Name = "bCancel"
        Me.bCancel.Size = New System.Drawing.Size(94, 22)
        Me.bCancel.TabIndex = 207
        Me.bCancel.Text = "Cancel·lar"
        Me.bCancel.UseVisualStyleBackColor = True
        '
        'ajudaIGI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(246, 233)
        Me.Controls.Add(Me.bCancel)
        Me.Controls.Add(Me.bOK)
        Me.Controls.Add(Me.lImportIGI)
        Me.Controls.Add(Me.lIGI)
        Me.Controls.Add(Me.lBase)
        Me.Controls.Add(Me.txtImportIGI)
        Me.Controls.Add(Me.txtIGI)
        Me.Controls.Add(Me.txtBase)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "ajudaIGI"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtBase As G2NETControls.G2TextBox
    Friend WithEvents txtIGI As G2NETControls.G2TextBox
    Friend WithEvents txtImportIGI As G2NETControls.G2TextBox
    Friend WithEvents lBase As System.Windows.Forms.Label
    Friend WithEvents lIGI As System.Windows.Forms.Label
    Friend WithEvents lImportIGI As System.Windows.Forms.Label
    Friend WithEvents bOK As System.Windows.Forms.Button
    Friend WithEvents bCancel As System.Windows.Forms.Button
End Class
