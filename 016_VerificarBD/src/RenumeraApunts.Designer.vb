<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RenumeraApunts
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RenumeraApunts))
        Me.lEspera = New System.Windows.Forms.Label
        Me.ImgRellotge = New System.Windows.Forms.PictureBox
        Me.bCancel = New System.Windows.Forms.Button
        Me.bAccept = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.DsVerificaMajor = New VerificarBD.DSVerificarBD
        CType(Me.ImgRellotge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsVerificaMajor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lEspera
        '
        Me.lEspera.AutoSize = True
        Me.lEspera.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lEspera.Location = New System.Drawing.Point(31, 96)
        Me.lEspera.Name = "lEspera"
        Me.lEspera.Size = New System.Drawing.Size(224, 15)
        Me.lEspera.TabIndex = 16
        Me.lEspera.Text = "Treballant. Un moment si us plau."
        Me.lEspera.Visible = False
        '
        'ImgRellotge
        '
        Me.ImgRellotge.Image = My.Resources.Resources.Hglass
        Me.ImgRellotge.Location = New System.Drawing.Point(113, 10)
        Me.ImgRellotge.Name = "ImgRellotge"
        Me.ImgRellotge.Size = New System.Drawing.Size(75, 57)
        Me.ImgRellotge.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgRellotge.TabIndex = 15
        Me.ImgRellotge.TabStop = False
        Me.ImgRellotge.Visible = False
        '
        'bCancel
        '
        Me.bCancel.Location = New System.Drawing.Point(235, 73)
        Me.bCancel.Name = "bCancel"
        Me.bCancel.Size = New System.Drawing.Size(75, 23)
        Me.bCancel.TabIndex = 14
        Me.bCancel.Text = "Cancel·lar"
        Me.bCancel.UseVisualStyleBackColor = True
        '
        'bAccept
        '
        Me.bAccept.Location = New System.Drawing.Point(152, 73)
        Me.bAccept.Name = "bAccept"
        Me.bAccept.Size = New System.Drawing.Size(75, 23)
        Me.bAccept.TabIndex = 13
        Me.bAccept.Text = "Acceptar"
        Me.bAccept.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(306, 15)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Aquest procés pot trigar varis minuts, desitja continuar?"
        '
        'DsVerificaMajor
        '
        Me.DsVerificaMajor.DataSetName = "DSVerificarBD"
        Me.DsVerificaMajor.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'RenumeraApunts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(346, 120)
        Me.Controls.Add(Me.lEspera)
        Me.Controls.Add(Me.ImgRellotge)
        Me.Controls.Add(Me.bCancel)
        Me.Controls.Add(Me.bAccept)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RenumeraApunts"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Renumera Apunts"
        CType(Me.ImgRellotge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsVerificaMajor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lEspera As System.Windows.Forms.Label
    Friend WithEvents ImgRellotge As System.Windows.Forms.PictureBox
    Friend WithEvents bCancel As System.Windows.Forms.Button
    Friend WithEvents bAccept As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DsVerificaMajor As DSVerificarBD
End Class
