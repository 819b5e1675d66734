<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Periodes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Periodes))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DataInici = New System.Windows.Forms.DateTimePicker()
        Me.DsPeriodes = New DataSetGeneral.DatasetGral()
        Me.DataFinal = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TBBGuardar = New System.Windows.Forms.ToolStripButton()
        Me.TBBEliminar = New System.Windows.Forms.ToolStripButton()
        Me.TBBAjudaRef = New System.Windows.Forms.ToolStripButton()
        Me.BTGuardar = New System.Windows.Forms.Button()
        CType(Me.DsPeriodes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(37, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Data de inici"
        '
        'DataInici
        '
        Me.DataInici.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsPeriodes, "Periodes.DataInici", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DataInici.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DataInici.Location = New System.Drawing.Point(31, 85)
        Me.DataInici.Name = "DataInici"
        Me.DataInici.Size = New System.Drawing.Size(83, 20)
        Me.DataInici.TabIndex = 1
        '
        'DsPeriodes
        '
        Me.DsPeriodes.DataSetName = "DatasetGral"
        Me.DsPeriodes.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DataFinal
        '
        Me.DataFinal.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DsPeriodes, "Periodes.DataFinal", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DataFinal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DataFinal.Location = New System.Drawing.Point(132, 85)
        Me.DataFinal.Name = "DataFinal"
        Me.DataFinal.Size = New System.Drawing.Size(83, 20)
        Me.DataFinal.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(145, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Data final"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TBBGuardar, Me.TBBEliminar, Me.TBBAjudaRef})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(315, 25)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TBBGuardar
        '
        Me.TBBGuardar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBBGuardar.Image = Global.Tancament.My.Resources.Resources.Diskette
        Me.TBBGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBBGuardar.Name = "TBBGuardar"
        Me.TBBGuardar.Size = New System.Drawing.Size(23, 22)
        Me.TBBGuardar.Text = "Guardar període"
        '
        'TBBEliminar
        '
        Me.TBBEliminar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBBEliminar.Image = Global.Tancament.My.Resources.Resources.Paperera
        Me.TBBEliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBBEliminar.Name = "TBBEliminar"
        Me.TBBEliminar.Size = New System.Drawing.Size(23, 22)
        Me.TBBEliminar.Text = "Eliminar període"
        '
        'TBBAjudaRef
        '
        Me.TBBAjudaRef.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBBAjudaRef.Image = Global.Tancament.My.Resources.Resources.Interrogant2_32x32
        Me.TBBAjudaRef.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBBAjudaRef.Name = "TBBAjudaRef"
        Me.TBBAjudaRef.Size = New System.Drawing.Size(23, 22)
        Me.TBBAjudaRef.Text = "Ajuda períodes"
        '
        'BTGuardar
        '
        Me.BTGuardar.Image = Global.Tancament.My.Resources.Resources.Diskette
        Me.BTGuardar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTGuardar.Location = New System.Drawing.Point(235, 84)
        Me.BTGuardar.Name = "BTGuardar"
        Me.BTGuardar.Size = New System.Drawing.Size(75, 23)
        Me.BTGuardar.TabIndex = 5
        Me.BTGuardar.Text = "Guardar"
        Me.BTGuardar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTGuardar.UseVisualStyleBackColor = True
        '
        'Periodes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(315, 160)
        Me.Controls.Add(Me.BTGuardar)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.DataFinal)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DataInici)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Periodes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tancament periòdic"
        CType(Me.DsPeriodes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataInici As System.Windows.Forms.DateTimePicker
    Friend WithEvents DataFinal As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TBBGuardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBBEliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBBAjudaRef As System.Windows.Forms.ToolStripButton
    Friend WithEvents BTGuardar As System.Windows.Forms.Button
    Friend WithEvents DsPeriodes As DataSetGeneral.DatasetGral
End Class
