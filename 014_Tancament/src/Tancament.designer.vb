<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tancament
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Exercicis", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdExercici")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdEmpresa")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DataInici")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DataFinal", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Descending, False)
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EstatExercici")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tipus")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NomExercici")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tancament))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BTTancar = New System.Windows.Forms.Button()
        Me.DsExercici = New DataSetGeneral.DatasetGral()
        Me.UGExercicis = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.DsMajor = New DataSetGeneral.DatasetGral()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DTFi = New System.Windows.Forms.DateTimePicker()
        Me.DTIni = New System.Windows.Forms.DateTimePicker()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.BTAjuda = New System.Windows.Forms.ToolStripButton()
        Me.DsMon = New DataSetGeneral.DatasetGral()
        Me.PRellotge = New System.Windows.Forms.PictureBox()
        Me.LProces = New System.Windows.Forms.Label()
        Me.DsTancamentGral = New DataSetGeneral.DatasetGral()
        CType(Me.DsExercici, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UGExercicis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsMajor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DsMon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PRellotge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsTancamentGral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(561, 418)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(205, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Llistat d'exercicis sense tancar"
        '
        'BTTancar
        '
        Me.BTTancar.Location = New System.Drawing.Point(503, 419)
        Me.BTTancar.Name = "BTTancar"
        Me.BTTancar.Size = New System.Drawing.Size(175, 23)
        Me.BTTancar.TabIndex = 3
        Me.BTTancar.Text = "Tancar l'erxercici seleccionat"
        Me.BTTancar.UseVisualStyleBackColor = True
        Me.BTTancar.Visible = False
        '
        'DsExercici
        '
        Me.DsExercici.DataSetName = "DatasetGral"
        Me.DsExercici.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'UGExercicis
        '
        Me.UGExercicis.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UGExercicis.DataMember = "Exercicis"
        Me.UGExercicis.DataSource = Me.DsExercici
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UGExercicis.DisplayLayout.Appearance = Appearance1
        Me.UGExercicis.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Hidden = True
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 110
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Width = 224
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Width = 99
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.Hidden = True
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.Width = 101
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7})
        Me.UGExercicis.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.UGExercicis.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UGExercicis.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.UGExercicis.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UGExercicis.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.UGExercicis.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UGExercicis.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.UGExercicis.DisplayLayout.MaxColScrollRegions = 1
        Me.UGExercicis.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UGExercicis.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.SystemColors.Highlight
        Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UGExercicis.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.UGExercicis.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.UGExercicis.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.UGExercicis.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.UGExercicis.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UGExercicis.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.UGExercicis.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UGExercicis.DisplayLayout.Override.CellAppearance = Appearance8
        Me.UGExercicis.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UGExercicis.DisplayLayout.Override.CellPadding = 0
        Appearance16.BackColor = System.Drawing.SystemColors.Control
        Appearance16.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance16.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.BorderColor = System.Drawing.SystemColors.Window
        Me.UGExercicis.DisplayLayout.Override.GroupByRowAppearance = Appearance16
        Appearance9.TextHAlignAsString = "Left"
        Me.UGExercicis.DisplayLayout.Override.HeaderAppearance = Appearance9
        Me.UGExercicis.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UGExercicis.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.UGExercicis.DisplayLayout.Override.RowAppearance = Appearance10
        Me.UGExercicis.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.SeparateCell
        Me.UGExercicis.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.UGExercicis.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance11.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UGExercicis.DisplayLayout.Override.TemplateAddRowAppearance = Appearance11
        Me.UGExercicis.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UGExercicis.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UGExercicis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UGExercicis.Location = New System.Drawing.Point(675, 121)
        Me.UGExercicis.Name = "UGExercicis"
        Me.UGExercicis.Size = New System.Drawing.Size(555, 173)
        Me.UGExercicis.TabIndex = 2
        '
        'DsMajor
        '
        Me.DsMajor.DataSetName = "DatasetGral"
        Me.DsMajor.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.DTFi)
        Me.GroupBox1.Controls.Add(Me.DTIni)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(503, 405)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(317, 93)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dates del nou exercici"
        Me.GroupBox1.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(144, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 15)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "fins al"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Del"
        '
        'DTFi
        '
        Me.DTFi.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTFi.Location = New System.Drawing.Point(196, 39)
        Me.DTFi.Name = "DTFi"
        Me.DTFi.Size = New System.Drawing.Size(97, 21)
        Me.DTFi.TabIndex = 1
        '
        'DTIni
        '
        Me.DTIni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTIni.Location = New System.Drawing.Point(41, 39)
        Me.DTIni.Name = "DTIni"
        Me.DTIni.Size = New System.Drawing.Size(97, 21)
        Me.DTIni.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BTAjuda})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(652, 25)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        Me.ToolStrip1.Visible = False
        '
        'BTAjuda
        '
        Me.BTAjuda.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BTAjuda.Image = My.Resources.Resources.Interrogant2_32x32
        Me.BTAjuda.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BTAjuda.Name = "BTAjuda"
        Me.BTAjuda.Size = New System.Drawing.Size(23, 22)
        Me.BTAjuda.Text = "ToolStripButton1"
        Me.BTAjuda.ToolTipText = "Ajuda tancament"
        '
        'DsMon
        '
        Me.DsMon.DataSetName = "DatasetGral"
        Me.DsMon.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PRellotge
        '
        Me.PRellotge.Image = My.Resources.Resources.Hglass
        Me.PRellotge.Location = New System.Drawing.Point(9, 108)
        Me.PRellotge.Name = "PRellotge"
        Me.PRellotge.Size = New System.Drawing.Size(105, 91)
        Me.PRellotge.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PRellotge.TabIndex = 10
        Me.PRellotge.TabStop = False
        '
        'LProces
        '
        Me.LProces.AutoSize = True
        Me.LProces.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LProces.Location = New System.Drawing.Point(141, 160)
        Me.LProces.Name = "LProces"
        Me.LProces.Size = New System.Drawing.Size(208, 16)
        Me.LProces.TabIndex = 11
        Me.LProces.Text = "                                                  "
        '
        'DsTancamentGral
        '
        Me.DsTancamentGral.DataSetName = "DatasetGral"
        Me.DsTancamentGral.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Tancament
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(652, 378)
        Me.Controls.Add(Me.LProces)
        Me.Controls.Add(Me.PRellotge)
        Me.Controls.Add(Me.UGExercicis)
        Me.Controls.Add(Me.BTTancar)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Tancament"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tancament d'exercici."
        CType(Me.DsExercici, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UGExercicis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsMajor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.DsMon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PRellotge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsTancamentGral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BTTancar As System.Windows.Forms.Button
    Friend WithEvents DsExercici As DataSetGeneral.DatasetGral
    Friend WithEvents UGExercicis As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents DsMajor As DataSetGeneral.DatasetGral
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DTFi As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTIni As System.Windows.Forms.DateTimePicker
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents BTAjuda As System.Windows.Forms.ToolStripButton
    Friend WithEvents DsMon As DataSetGeneral.DatasetGral
    Friend WithEvents PRellotge As System.Windows.Forms.PictureBox
    Friend WithEvents LProces As System.Windows.Forms.Label
    Friend WithEvents DsTancamentGral As DataSetGeneral.DatasetGral
End Class
