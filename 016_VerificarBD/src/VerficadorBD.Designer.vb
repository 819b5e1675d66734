<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VerficadorBD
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VerficadorBD))
        Me.DsVT = New VerificarBD.DSVerificarBD()
        Me.CBLTaulesBD = New System.Windows.Forms.CheckedListBox()
        Me.BtVerificarMajor = New System.Windows.Forms.Button()
        Me.BTVerificar = New System.Windows.Forms.Button()
        Me.ImgRellotge = New System.Windows.Forms.PictureBox()
        Me.lEspera = New System.Windows.Forms.Label()
        Me.pWait = New System.Windows.Forms.Panel()
        CType(Me.DsVT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgRellotge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pWait.SuspendLayout()
        Me.SuspendLayout()
        '
        'DsVT
        '
        Me.DsVT.DataSetName = "DSVerificarBD"
        Me.DsVT.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CBLTaulesBD
        '
        Me.CBLTaulesBD.CheckOnClick = True
        Me.CBLTaulesBD.FormattingEnabled = True
        Me.CBLTaulesBD.Items.AddRange(New Object() {"amortitzacions", "balanc", "bancs", "centrecostos", "concepte", "configuracio", "diari", "empresausuari", "empreses", "exercicis", "fitxersoperacions", "major", "marcaamortitzacions", "marcaopepredefi", "menuempresausuari", "moneda", "opcionsmenu", "opepredefi", "placompte", "pressupost", "usuaris", "venciment", "periodes", "balancap9", "balancap10", "impost", "balanc805a1", "balanc805a2", "balanc805a4", "balanc805b1", "balanc805b2"})
        Me.CBLTaulesBD.Location = New System.Drawing.Point(85, 159)
        Me.CBLTaulesBD.Name = "CBLTaulesBD"
        Me.CBLTaulesBD.Size = New System.Drawing.Size(114, 34)
        Me.CBLTaulesBD.TabIndex = 3
        Me.CBLTaulesBD.Visible = False
        '
        'BtVerificarMajor
        '
        Me.BtVerificarMajor.Location = New System.Drawing.Point(85, 93)
        Me.BtVerificarMajor.Name = "BtVerificarMajor"
        Me.BtVerificarMajor.Size = New System.Drawing.Size(114, 60)
        Me.BtVerificarMajor.TabIndex = 4
        Me.BtVerificarMajor.Text = "Verificar taula major"
        Me.BtVerificarMajor.UseVisualStyleBackColor = True
        '
        'BTVerificar
        '
        Me.BTVerificar.Location = New System.Drawing.Point(85, 27)
        Me.BTVerificar.Name = "BTVerificar"
        Me.BTVerificar.Size = New System.Drawing.Size(114, 60)
        Me.BTVerificar.TabIndex = 0
        Me.BTVerificar.Text = "Verficar taules de la BD"
        Me.BTVerificar.UseVisualStyleBackColor = True
        '
        'ImgRellotge
        '
        Me.ImgRellotge.Image = My.Resources.Resources.Hglass
        Me.ImgRellotge.Location = New System.Drawing.Point(94, 38)
        Me.ImgRellotge.Name = "ImgRellotge"
        Me.ImgRellotge.Size = New System.Drawing.Size(104, 78)
        Me.ImgRellotge.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgRellotge.TabIndex = 8
        Me.ImgRellotge.TabStop = False
        '
        'lEspera
        '
        Me.lEspera.AutoSize = True
        Me.lEspera.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lEspera.Location = New System.Drawing.Point(29, 131)
        Me.lEspera.Name = "lEspera"
        Me.lEspera.Size = New System.Drawing.Size(224, 15)
        Me.lEspera.TabIndex = 9
        Me.lEspera.Text = "Treballant. Un moment si us plau."
        '
        'pWait
        '
        Me.pWait.Controls.Add(Me.lEspera)
        Me.pWait.Controls.Add(Me.ImgRellotge)
        Me.pWait.Location = New System.Drawing.Point(1, 0)
        Me.pWait.Name = "pWait"
        Me.pWait.Size = New System.Drawing.Size(117, 225)
        Me.pWait.TabIndex = 9
        Me.pWait.Visible = False
        '
        'VerficadorBD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(285, 224)
        Me.Controls.Add(Me.pWait)
        Me.Controls.Add(Me.BtVerificarMajor)
        Me.Controls.Add(Me.CBLTaulesBD)
        Me.Controls.Add(Me.BTVerificar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "VerficadorBD"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Verificador BD"
        CType(Me.DsVT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgRellotge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pWait.ResumeLayout(False)
        Me.pWait.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DsVT As VerificarBD.DSVerificarBD
    Friend WithEvents CBLTaulesBD As System.Windows.Forms.CheckedListBox
    Friend WithEvents BtVerificarMajor As System.Windows.Forms.Button
    Friend WithEvents BTVerificar As System.Windows.Forms.Button
    Friend WithEvents ImgRellotge As System.Windows.Forms.PictureBox
    Friend WithEvents lEspera As System.Windows.Forms.Label
    Friend WithEvents pWait As System.Windows.Forms.Panel

End Class
