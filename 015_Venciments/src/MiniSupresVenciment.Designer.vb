<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MiniSupresVenciment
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Venciments", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("id")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("compte")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Data")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Operacio")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Apunt")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Concepte")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Debit")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Credit")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Xec")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Clau")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DescCompte")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Divisa")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Import")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdEmpresa")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FormaPagament")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NumXec")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ColumnaSuprimir", 0, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MiniSupresVenciment))
        Me.BtSuprimirSel = New System.Windows.Forms.Button
        Me.TxtSaldoSeleccionat = New ControlsNetHermes.G2MaskedTextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.CBSelTot = New System.Windows.Forms.CheckBox
        Me.GridVenciment = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.DatasetGral = New DsGeneral
        CType(Me.GridVenciment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatasetGral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtSuprimirSel
        '
        Me.BtSuprimirSel.Location = New System.Drawing.Point(808, 409)
        Me.BtSuprimirSel.Name = "BtSuprimirSel"
        Me.BtSuprimirSel.Size = New System.Drawing.Size(196, 23)
        Me.BtSuprimirSel.TabIndex = 2
        Me.BtSuprimirSel.Text = "&Eliminar venciments seleccionats"
        Me.BtSuprimirSel.UseVisualStyleBackColor = True
        '
        'TxtSaldoSeleccionat
        '
        Me.TxtSaldoSeleccionat.BackColor = System.Drawing.Color.White
        Me.TxtSaldoSeleccionat.ColorFocus = System.Drawing.Color.Empty
        Me.TxtSaldoSeleccionat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSaldoSeleccionat.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.TxtSaldoSeleccionat.Location = New System.Drawing.Point(745, 45)
        Me.TxtSaldoSeleccionat.MaxiLength = 0
        Me.TxtSaldoSeleccionat.Name = "TxtSaldoSeleccionat"
        Me.TxtSaldoSeleccionat.ReadOnly = True
        Me.TxtSaldoSeleccionat.setNumericDecimal = False
        Me.TxtSaldoSeleccionat.setSenseSimbols = False
        Me.TxtSaldoSeleccionat.Size = New System.Drawing.Size(100, 20)
        Me.TxtSaldoSeleccionat.TabIndex = 3
        Me.TxtSaldoSeleccionat.TabStop = False
        Me.TxtSaldoSeleccionat.Text = "0.00"
        Me.TxtSaldoSeleccionat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(742, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Total seleccionat"
        '
        'CBSelTot
        '
        Me.CBSelTot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBSelTot.Location = New System.Drawing.Point(907, 29)
        Me.CBSelTot.Name = "CBSelTot"
        Me.CBSelTot.Size = New System.Drawing.Size(97, 35)
        Me.CBSelTot.TabIndex = 6
        Me.CBSelTot.Text = "Seleccionar tot"
        Me.CBSelTot.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CBSelTot.UseVisualStyleBackColor = True
        '
        'GridVenciment
        '
        Me.GridVenciment.DataMember = "Venciments"
        Me.GridVenciment.DataSource = Me.DatasetGral
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GridVenciment.DisplayLayout.Appearance = Appearance2
        Me.GridVenciment.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn1.TabStop = False
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn2.Header.Caption = "Compte"
        UltraGridColumn2.Header.VisiblePosition = 6
        UltraGridColumn2.TabStop = False
        UltraGridColumn2.Width = 69
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn3.Format = "d"
        UltraGridColumn3.Header.VisiblePosition = 3
        UltraGridColumn3.TabStop = False
        UltraGridColumn3.Width = 83
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance4.TextHAlignAsString = "Right"
        UltraGridColumn4.CellAppearance = Appearance4
        UltraGridColumn4.Header.Caption = "Operació"
        UltraGridColumn4.Header.VisiblePosition = 1
        UltraGridColumn4.TabStop = False
        UltraGridColumn4.Width = 14
        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance3.TextHAlignAsString = "Right"
        UltraGridColumn5.CellAppearance = Appearance3
        UltraGridColumn5.Header.VisiblePosition = 2
        UltraGridColumn5.TabStop = False
        UltraGridColumn5.Width = 83
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.TabStop = False
        UltraGridColumn6.Width = 172
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.TextHAlignAsString = "Right"
        UltraGridColumn7.CellAppearance = Appearance1
        UltraGridColumn7.Format = "N2"
        UltraGridColumn7.Header.Caption = "Dèbit"
        UltraGridColumn7.Header.VisiblePosition = 9
        UltraGridColumn7.TabStop = False
        UltraGridColumn7.Width = 123
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.TextHAlignAsString = "Right"
        UltraGridColumn8.CellAppearance = Appearance21
        UltraGridColumn8.Format = "N2"
        UltraGridColumn8.Header.Caption = "Crèdit"
        UltraGridColumn8.Header.VisiblePosition = 10
        UltraGridColumn8.TabStop = False
        UltraGridColumn8.Width = 110
        UltraGridColumn9.Format = ""
        UltraGridColumn9.Header.VisiblePosition = 11
        UltraGridColumn9.Hidden = True
        UltraGridColumn9.TabStop = False
        UltraGridColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn10.Header.VisiblePosition = 4
        UltraGridColumn10.TabStop = False
        UltraGridColumn10.Width = 25
        UltraGridColumn11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn11.Header.VisiblePosition = 7
        UltraGridColumn11.TabStop = False
        UltraGridColumn11.Width = 138
        UltraGridColumn12.Header.VisiblePosition = 12
        UltraGridColumn12.Hidden = True
        UltraGridColumn12.TabStop = False
        UltraGridColumn13.Header.VisiblePosition = 13
        UltraGridColumn13.Hidden = True
        UltraGridColumn13.TabStop = False
        UltraGridColumn14.Header.VisiblePosition = 8
        UltraGridColumn14.Hidden = True
        UltraGridColumn14.TabStop = False
        UltraGridColumn15.Header.VisiblePosition = 14
        UltraGridColumn15.Hidden = True
        UltraGridColumn15.Width = 97
        UltraGridColumn16.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn16.Header.VisiblePosition = 15
        UltraGridColumn16.Width = 99
        UltraGridColumn17.DataType = GetType(Boolean)
        UltraGridColumn17.DefaultCellValue = False
        UltraGridColumn17.Header.Caption = "Suprimir"
        UltraGridColumn17.Header.VisiblePosition = 16
        UltraGridColumn17.MaxValue = True
        UltraGridColumn17.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        UltraGridColumn17.Width = 55
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17})
        Me.GridVenciment.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GridVenciment.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GridVenciment.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance27.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance27.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.BorderColor = System.Drawing.SystemColors.Window
        Me.GridVenciment.DisplayLayout.GroupByBox.Appearance = Appearance27
        Appearance25.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridVenciment.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance25
        Me.GridVenciment.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance20.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance20.BackColor2 = System.Drawing.SystemColors.Control
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance20.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridVenciment.DisplayLayout.GroupByBox.PromptAppearance = Appearance20
        Me.GridVenciment.DisplayLayout.MaxColScrollRegions = 1
        Me.GridVenciment.DisplayLayout.MaxRowScrollRegions = 1
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridVenciment.DisplayLayout.Override.ActiveCellAppearance = Appearance29
        Appearance24.BackColor = System.Drawing.SystemColors.Highlight
        Appearance24.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.GridVenciment.DisplayLayout.Override.ActiveRowAppearance = Appearance24
        Me.GridVenciment.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GridVenciment.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.GridVenciment.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridVenciment.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridVenciment.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Me.GridVenciment.DisplayLayout.Override.CardAreaAppearance = Appearance26
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Appearance22.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GridVenciment.DisplayLayout.Override.CellAppearance = Appearance22
        Me.GridVenciment.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridVenciment.DisplayLayout.Override.CellPadding = 0
        Appearance31.BackColor = System.Drawing.SystemColors.Control
        Appearance31.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance31.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance31.BorderColor = System.Drawing.SystemColors.Window
        Me.GridVenciment.DisplayLayout.Override.GroupByRowAppearance = Appearance31
        Appearance23.TextHAlignAsString = "Left"
        Me.GridVenciment.DisplayLayout.Override.HeaderAppearance = Appearance23
        Me.GridVenciment.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GridVenciment.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Appearance30.BorderColor = System.Drawing.Color.Silver
        Me.GridVenciment.DisplayLayout.Override.RowAppearance = Appearance30
        Me.GridVenciment.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.SeparateElement
        Me.GridVenciment.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.GridVenciment.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Me.GridVenciment.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.GridVenciment.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.GridVenciment.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance28.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GridVenciment.DisplayLayout.Override.TemplateAddRowAppearance = Appearance28
        Me.GridVenciment.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridVenciment.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridVenciment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridVenciment.Location = New System.Drawing.Point(12, 71)
        Me.GridVenciment.Name = "GridVenciment"
        Me.GridVenciment.Size = New System.Drawing.Size(992, 332)
        Me.GridVenciment.TabIndex = 0
        '
        'DatasetGral
        '
        Me.DatasetGral.DataSetName = "DatasetGral"
        Me.DatasetGral.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'MiniSupresVenciment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 473)
        Me.Controls.Add(Me.CBSelTot)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtSaldoSeleccionat)
        Me.Controls.Add(Me.BtSuprimirSel)
        Me.Controls.Add(Me.GridVenciment)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MiniSupresVenciment"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Supressió venciment"
        CType(Me.GridVenciment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatasetGral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DatasetGral As DsGeneral
    Friend WithEvents GridVenciment As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents BtSuprimirSel As System.Windows.Forms.Button
    Friend WithEvents TxtSaldoSeleccionat As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CBSelTot As System.Windows.Forms.CheckBox
End Class
