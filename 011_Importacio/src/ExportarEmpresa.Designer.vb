<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExportarEmpresa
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExportarEmpresa))
        Me.DSExportar = New DsGeneral()
        Me.BTAcceptar = New System.Windows.Forms.Button()
        Me.SdGuardar = New System.Windows.Forms.SaveFileDialog()
        CType(Me.DSExportar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DSExportar
        '
        Me.DSExportar.DataSetName = "DsGeneral"
        Me.DSExportar.EnforceConstraints = False
        Me.DSExportar.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BTAcceptar
        '
        Me.BTAcceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTAcceptar.Location = New System.Drawing.Point(37, 24)
        Me.BTAcceptar.Name = "BTAcceptar"
        Me.BTAcceptar.Size = New System.Drawing.Size(160, 29)
        Me.BTAcceptar.TabIndex = 0
        Me.BTAcceptar.Text = "&Exportar Empresa"
        Me.BTAcceptar.UseVisualStyleBackColor = True
        '
        'SdGuardar
        '
        Me.SdGuardar.FileName = "HermesG2"
        Me.SdGuardar.Filter = "Arxiu  XML|*.XML"
        '
        'ExportarEmpresa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(238, 77)
        Me.Controls.Add(Me.BTAcceptar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ExportarEmpresa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Exportar Empresa"
        CType(Me.DSExportar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DSExportar As DsGeneral
    Friend WithEvents BTAcceptar As System.Windows.Forms.Button
    Friend WithEvents SdGuardar As SaveFileDialog
End Class
