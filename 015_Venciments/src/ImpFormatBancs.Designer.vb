<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImpFormatBancs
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImpFormatBancs))
        Me.LLBancs = New System.Windows.Forms.ListBox
        Me.Ds = New DsGeneral
        Me.BTAcceptar = New System.Windows.Forms.Button
        Me.PrintDialog = New System.Windows.Forms.PrintDialog
        Me.Guardar = New System.Windows.Forms.SaveFileDialog
        Me.lblSelBanc = New System.Windows.Forms.Label
        CType(Me.Ds, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LLBancs
        '
        Me.LLBancs.DataSource = Me.Ds.Bancs
        Me.LLBancs.DisplayMember = "NomBanc"
        Me.LLBancs.FormattingEnabled = True
        Me.LLBancs.Location = New System.Drawing.Point(12, 28)
        Me.LLBancs.Name = "LLBancs"
        Me.LLBancs.Size = New System.Drawing.Size(268, 264)
        Me.LLBancs.TabIndex = 0
        Me.LLBancs.ValueMember = "CodiBanc"
        '
        'Ds
        '
        Me.Ds.DataSetName = "DsGeneral"
        Me.Ds.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BTAcceptar
        '
        Me.BTAcceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTAcceptar.Location = New System.Drawing.Point(89, 307)
        Me.BTAcceptar.Name = "BTAcceptar"
        Me.BTAcceptar.Size = New System.Drawing.Size(117, 33)
        Me.BTAcceptar.TabIndex = 1
        Me.BTAcceptar.Text = "Acceptar"
        Me.BTAcceptar.UseVisualStyleBackColor = True
        '
        'PrintDialog
        '
        Me.PrintDialog.AllowSomePages = True
        Me.PrintDialog.UseEXDialog = True
        '
        'lblSelBanc
        '
        Me.lblSelBanc.AutoSize = True
        Me.lblSelBanc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelBanc.Location = New System.Drawing.Point(9, 9)
        Me.lblSelBanc.Name = "lblSelBanc"
        Me.lblSelBanc.Size = New System.Drawing.Size(116, 16)
        Me.lblSelBanc.TabIndex = 6
        Me.lblSelBanc.Text = "Seleccionar banc:"
        '
        'ImpFormatBancs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 348)
        Me.Controls.Add(Me.lblSelBanc)
        Me.Controls.Add(Me.BTAcceptar)
        Me.Controls.Add(Me.LLBancs)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ImpFormatBancs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Format de xecs"
        CType(Me.Ds, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LLBancs As System.Windows.Forms.ListBox
    Friend WithEvents BTAcceptar As System.Windows.Forms.Button
    Friend WithEvents Ds As DsGeneral
    Friend WithEvents PrintDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents Guardar As System.Windows.Forms.SaveFileDialog
    Friend WithEvents lblSelBanc As System.Windows.Forms.Label
End Class
