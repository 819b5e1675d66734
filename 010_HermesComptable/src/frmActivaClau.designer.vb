<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmActivaClau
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmActivaClau))
        Me.txtClau4 = New System.Windows.Forms.TextBox
        Me.txtClau3 = New System.Windows.Forms.TextBox
        Me.txtClau2 = New System.Windows.Forms.TextBox
        Me.txtClau1 = New System.Windows.Forms.TextBox
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.Label4 = New System.Windows.Forms.Label
        Me.bAcceptar = New System.Windows.Forms.Button
        Me.bCancelar = New System.Windows.Forms.Button
        Me.lInfo1 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtClau4
        '
        Me.txtClau4.ContextMenuStrip = Me.ContextMenuStrip1
        Me.txtClau4.Location = New System.Drawing.Point(234, 108)
        Me.txtClau4.MaxLength = 5
        Me.txtClau4.Name = "txtClau4"
        Me.txtClau4.Size = New System.Drawing.Size(48, 20)
        Me.txtClau4.TabIndex = 3
        '
        'txtClau3
        '
        Me.txtClau3.ContextMenuStrip = Me.ContextMenuStrip1
        Me.txtClau3.Location = New System.Drawing.Point(180, 108)
        Me.txtClau3.MaxLength = 5
        Me.txtClau3.Name = "txtClau3"
        Me.txtClau3.Size = New System.Drawing.Size(48, 20)
        Me.txtClau3.TabIndex = 2
        '
        'txtClau2
        '
        Me.txtClau2.ContextMenuStrip = Me.ContextMenuStrip1
        Me.txtClau2.Location = New System.Drawing.Point(126, 108)
        Me.txtClau2.MaxLength = 5
        Me.txtClau2.Name = "txtClau2"
        Me.txtClau2.Size = New System.Drawing.Size(48, 20)
        Me.txtClau2.TabIndex = 1
        '
        'txtClau1
        '
        Me.txtClau1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.txtClau1.Location = New System.Drawing.Point(70, 108)
        Me.txtClau1.MaxLength = 5
        Me.txtClau1.Name = "txtClau1"
        Me.txtClau1.Size = New System.Drawing.Size(50, 20)
        Me.txtClau1.TabIndex = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(127, 70)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(126, 22)
        Me.ToolStripMenuItem1.Text = "Copia"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(126, 22)
        Me.ToolStripMenuItem2.Text = "Enganxa"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(126, 22)
        Me.ToolStripMenuItem3.Text = "Suprimeix"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(71, 83)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(93, 13)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Clau Activació:"
        '
        'bAcceptar
        '
        Me.bAcceptar.Location = New System.Drawing.Point(70, 148)
        Me.bAcceptar.Name = "bAcceptar"
        Me.bAcceptar.Size = New System.Drawing.Size(104, 23)
        Me.bAcceptar.TabIndex = 4
        Me.bAcceptar.Text = "Acceptar"
        Me.bAcceptar.UseVisualStyleBackColor = True
        '
        'bCancelar
        '
        Me.bCancelar.Location = New System.Drawing.Point(180, 148)
        Me.bCancelar.Name = "bCancelar"
        Me.bCancelar.Size = New System.Drawing.Size(102, 23)
        Me.bCancelar.TabIndex = 5
        Me.bCancelar.Text = "Cancel·lar"
        Me.bCancelar.UseVisualStyleBackColor = True
        '
        'lInfo1
        '
        Me.lInfo1.AutoSize = True
        Me.lInfo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lInfo1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lInfo1.Location = New System.Drawing.Point(22, 18)
        Me.lInfo1.Name = "lInfo1"
        Me.lInfo1.Size = New System.Drawing.Size(260, 16)
        Me.lInfo1.TabIndex = 27
        Me.lInfo1.Text = "Entri la clau d'activació del producte"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(289, 13)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Entri la clau d'activació del producte proporcionada per Dalvanix"
        '
        'frmActivaClau
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(358, 197)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lInfo1)
        Me.Controls.Add(Me.bCancelar)
        Me.Controls.Add(Me.bAcceptar)
        Me.Controls.Add(Me.txtClau4)
        Me.Controls.Add(Me.txtClau3)
        Me.Controls.Add(Me.txtClau2)
        Me.Controls.Add(Me.txtClau1)
        Me.Controls.Add(Me.Label4)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmActivaClau"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Activació del producte"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtClau4 As System.Windows.Forms.TextBox
    Friend WithEvents txtClau3 As System.Windows.Forms.TextBox
    Friend WithEvents txtClau2 As System.Windows.Forms.TextBox
    Friend WithEvents txtClau1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents bAcceptar As System.Windows.Forms.Button
    Friend WithEvents bCancelar As System.Windows.Forms.Button
    Friend WithEvents lInfo1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
End Class
