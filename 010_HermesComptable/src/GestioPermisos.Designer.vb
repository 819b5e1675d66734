<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GestioPermisos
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GestioPermisos))
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("OpcionsMenu", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdOpc")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NumOpcio")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Catala")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Castella")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Frances")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NomForm")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OpcionsMenu_OpcionsMenu1")
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("OpcionsMenu_OpcionsMenu1", 0)
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdOpc")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NumOpcio")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Catala")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Castella")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Frances")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NomForm")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OpcionsMenu1_OpcionsMenu2")
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("OpcionsMenu1_OpcionsMenu2", 1)
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdOpc")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NumOpcio")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Catala", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Castella")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Frances")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NomForm")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("NivellUsuaris", -1)
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdNivell")
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NivellColumna")
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Usuaris_NivellUsuaris")
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Usuaris_NivellUsuaris", 0)
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Codi_Usuari")
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nom_Usuari")
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Pwd")
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nivell_Usuari")
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Alies")
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Idioma")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Imatges = New System.Windows.Forms.ImageList(Me.components)
        Me.MenMouse = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Habilitar = New System.Windows.Forms.ToolStripMenuItem()
        Me.Deshabilitar = New System.Windows.Forms.ToolStripMenuItem()
        Me.CBSeleEmpresa = New System.Windows.Forms.ComboBox()
        Me.DsGral = New HermesComptable.DsGeneral()
        Me.UGMenu = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UGUsr = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.DsEditable = New HermesComptable.DsGeneral()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TBTAjudaREf = New System.Windows.Forms.ToolStripButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbPrivilegiComptes = New System.Windows.Forms.TextBox()
        Me.btnGuardarPrivCompt = New System.Windows.Forms.Button()
        Me.MenMouse.SuspendLayout()
        CType(Me.DsGral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UGMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UGUsr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsEditable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Imatges
        '
        Me.Imatges.ImageStream = CType(resources.GetObject("Imatges.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Imatges.TransparentColor = System.Drawing.Color.Transparent
        Me.Imatges.Images.SetKeyName(0, "")
        Me.Imatges.Images.SetKeyName(1, "")
        Me.Imatges.Images.SetKeyName(2, "")
        Me.Imatges.Images.SetKeyName(3, "cancel.ico")
        Me.Imatges.Images.SetKeyName(4, "ok.ico")
        '
        'MenMouse
        '
        Me.MenMouse.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Habilitar, Me.Deshabilitar})
        Me.MenMouse.Name = "ContextMenuStrip1"
        Me.MenMouse.Size = New System.Drawing.Size(170, 48)
        '
        'Habilitar
        '
        Me.Habilitar.Name = "Habilitar"
        Me.Habilitar.Size = New System.Drawing.Size(169, 22)
        Me.Habilitar.Text = "Habilitar opció"
        '
        'Deshabilitar
        '
        Me.Deshabilitar.Name = "Deshabilitar"
        Me.Deshabilitar.Size = New System.Drawing.Size(169, 22)
        Me.Deshabilitar.Text = "Deshabilitar opció"
        '
        'CBSeleEmpresa
        '
        Me.CBSeleEmpresa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.CBSeleEmpresa.DataSource = Me.DsGral.Empreses
        Me.CBSeleEmpresa.DisplayMember = "Nom_Empresa"
        Me.CBSeleEmpresa.FormattingEnabled = True
        Me.CBSeleEmpresa.Location = New System.Drawing.Point(235, 35)
        Me.CBSeleEmpresa.Name = "CBSeleEmpresa"
        Me.CBSeleEmpresa.Size = New System.Drawing.Size(605, 21)
        Me.CBSeleEmpresa.TabIndex = 24
        Me.CBSeleEmpresa.ValueMember = "Codi_Empresa"
        '
        'DsGral
        '
        Me.DsGral.DataSetName = "DsGeneral"
        Me.DsGral.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'UGMenu
        '
        Me.UGMenu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.UGMenu.ContextMenuStrip = Me.MenMouse
        Me.UGMenu.DataMember = "OpcionsMenu"
        Me.UGMenu.DataSource = Me.DsGral
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Appearance19.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UGMenu.DisplayLayout.Appearance = Appearance19
        Me.UGMenu.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand1.ColHeadersVisible = False
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Hidden = True
        UltraGridColumn3.Header.Caption = "Menú"
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 687
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Hidden = True
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Hidden = True
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.Hidden = True
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7})
        UltraGridBand2.ColHeadersVisible = False
        UltraGridColumn8.Header.VisiblePosition = 1
        UltraGridColumn8.Hidden = True
        UltraGridColumn9.Header.VisiblePosition = 2
        UltraGridColumn9.Hidden = True
        UltraGridColumn10.Header.Caption = "Menú"
        UltraGridColumn10.Header.VisiblePosition = 0
        UltraGridColumn11.Header.VisiblePosition = 3
        UltraGridColumn11.Hidden = True
        UltraGridColumn12.Header.VisiblePosition = 4
        UltraGridColumn12.Hidden = True
        UltraGridColumn13.Header.VisiblePosition = 5
        UltraGridColumn13.Hidden = True
        UltraGridColumn14.Header.VisiblePosition = 6
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14})
        UltraGridBand3.ColHeadersVisible = False
        UltraGridColumn15.Header.VisiblePosition = 1
        UltraGridColumn15.Hidden = True
        UltraGridColumn16.Header.VisiblePosition = 2
        UltraGridColumn16.Hidden = True
        UltraGridColumn17.Header.Caption = "Menú"
        UltraGridColumn17.Header.VisiblePosition = 0
        UltraGridColumn18.Header.VisiblePosition = 3
        UltraGridColumn18.Hidden = True
        UltraGridColumn19.Header.VisiblePosition = 4
        UltraGridColumn19.Hidden = True
        UltraGridColumn20.Header.VisiblePosition = 5
        UltraGridColumn20.Hidden = True
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20})
        Me.UGMenu.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.UGMenu.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.UGMenu.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.UGMenu.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UGMenu.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance26.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance26.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance26.BorderColor = System.Drawing.SystemColors.Window
        Me.UGMenu.DisplayLayout.GroupByBox.Appearance = Appearance26
        Appearance27.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UGMenu.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance27
        Me.UGMenu.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance14.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance14.BackColor2 = System.Drawing.SystemColors.Control
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UGMenu.DisplayLayout.GroupByBox.PromptAppearance = Appearance14
        Me.UGMenu.DisplayLayout.MaxColScrollRegions = 1
        Me.UGMenu.DisplayLayout.MaxRowScrollRegions = 1
        Appearance15.BackColor = System.Drawing.SystemColors.Window
        Appearance15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UGMenu.DisplayLayout.Override.ActiveCellAppearance = Appearance15
        Appearance16.BackColor = System.Drawing.SystemColors.Highlight
        Appearance16.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UGMenu.DisplayLayout.Override.ActiveRowAppearance = Appearance16
        Me.UGMenu.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.UGMenu.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.UGMenu.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.UGMenu.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UGMenu.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Me.UGMenu.DisplayLayout.Override.CardAreaAppearance = Appearance20
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Appearance21.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UGMenu.DisplayLayout.Override.CellAppearance = Appearance21
        Me.UGMenu.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UGMenu.DisplayLayout.Override.CellPadding = 0
        Appearance22.BackColor = System.Drawing.SystemColors.Control
        Appearance22.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance22.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.BorderColor = System.Drawing.SystemColors.Window
        Me.UGMenu.DisplayLayout.Override.GroupByRowAppearance = Appearance22
        Appearance23.TextHAlignAsString = "Left"
        Me.UGMenu.DisplayLayout.Override.HeaderAppearance = Appearance23
        Me.UGMenu.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UGMenu.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance24.BackColor = System.Drawing.SystemColors.Window
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Me.UGMenu.DisplayLayout.Override.RowAppearance = Appearance24
        Me.UGMenu.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance17.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UGMenu.DisplayLayout.Override.TemplateAddRowAppearance = Appearance17
        Me.UGMenu.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UGMenu.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UGMenu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UGMenu.ImageList = Me.Imatges
        Me.UGMenu.Location = New System.Drawing.Point(235, 62)
        Me.UGMenu.Name = "UGMenu"
        Me.UGMenu.Size = New System.Drawing.Size(605, 573)
        Me.UGMenu.TabIndex = 25
        Me.UGMenu.Text = "UltraGrid1"
        '
        'UGUsr
        '
        Me.UGUsr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UGUsr.DataMember = "NivellUsuaris"
        Me.UGUsr.DataSource = Me.DsGral
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UGUsr.DisplayLayout.Appearance = Appearance18
        UltraGridBand4.ColHeadersVisible = False
        UltraGridColumn21.Header.VisiblePosition = 0
        UltraGridColumn21.Hidden = True
        UltraGridColumn22.Header.Caption = ""
        UltraGridColumn22.Header.VisiblePosition = 1
        UltraGridColumn23.Header.VisiblePosition = 2
        UltraGridBand4.Columns.AddRange(New Object() {UltraGridColumn21, UltraGridColumn22, UltraGridColumn23})
        UltraGridColumn24.Header.VisiblePosition = 0
        UltraGridColumn24.Hidden = True
        UltraGridColumn25.Header.Caption = "Nom Usuari"
        UltraGridColumn25.Header.VisiblePosition = 1
        UltraGridColumn26.Header.VisiblePosition = 2
        UltraGridColumn26.Hidden = True
        UltraGridColumn27.Header.VisiblePosition = 3
        UltraGridColumn27.Hidden = True
        UltraGridColumn28.Header.VisiblePosition = 4
        UltraGridColumn28.Hidden = True
        UltraGridColumn29.Header.VisiblePosition = 5
        UltraGridColumn29.Hidden = True
        UltraGridBand5.Columns.AddRange(New Object() {UltraGridColumn24, UltraGridColumn25, UltraGridColumn26, UltraGridColumn27, UltraGridColumn28, UltraGridColumn29})
        Me.UGUsr.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.UGUsr.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.UGUsr.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UGUsr.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance28.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance28.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance28.BorderColor = System.Drawing.SystemColors.Window
        Me.UGUsr.DisplayLayout.GroupByBox.Appearance = Appearance28
        Appearance30.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UGUsr.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance30
        Me.UGUsr.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance31.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance31.BackColor2 = System.Drawing.SystemColors.Control
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance31.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UGUsr.DisplayLayout.GroupByBox.PromptAppearance = Appearance31
        Me.UGUsr.DisplayLayout.MaxColScrollRegions = 1
        Me.UGUsr.DisplayLayout.MaxRowScrollRegions = 1
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Appearance32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UGUsr.DisplayLayout.Override.ActiveCellAppearance = Appearance32
        Appearance1.BackColor = System.Drawing.SystemColors.Highlight
        Appearance1.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UGUsr.DisplayLayout.Override.ActiveRowAppearance = Appearance1
        Me.UGUsr.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.UGUsr.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.UGUsr.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.UGUsr.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UGUsr.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Me.UGUsr.DisplayLayout.Override.CardAreaAppearance = Appearance8
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Appearance9.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UGUsr.DisplayLayout.Override.CellAppearance = Appearance9
        Me.UGUsr.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UGUsr.DisplayLayout.Override.CellPadding = 0
        Appearance10.BackColor = System.Drawing.SystemColors.Control
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance10.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.BorderColor = System.Drawing.SystemColors.Window
        Me.UGUsr.DisplayLayout.Override.GroupByRowAppearance = Appearance10
        Appearance11.TextHAlignAsString = "Left"
        Me.UGUsr.DisplayLayout.Override.HeaderAppearance = Appearance11
        Me.UGUsr.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UGUsr.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.UGUsr.DisplayLayout.Override.RowAppearance = Appearance12
        Me.UGUsr.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UGUsr.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UGUsr.DisplayLayout.Override.TemplateAddRowAppearance = Appearance2
        Me.UGUsr.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UGUsr.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UGUsr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UGUsr.ImageList = Me.Imatges
        Me.UGUsr.Location = New System.Drawing.Point(1, 35)
        Me.UGUsr.Name = "UGUsr"
        Me.UGUsr.Size = New System.Drawing.Size(228, 639)
        Me.UGUsr.TabIndex = 26
        Me.UGUsr.Text = "UltraGrid2"
        '
        'DsEditable
        '
        Me.DsEditable.DataSetName = "DsGeneral"
        Me.DsEditable.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TBTAjudaREf})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(839, 25)
        Me.ToolStrip1.TabIndex = 27
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TBTAjudaREf
        '
        Me.TBTAjudaREf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTAjudaREf.Image = My.Resources.Resources.Interrogant2_32x321
        Me.TBTAjudaREf.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTAjudaREf.Name = "TBTAjudaREf"
        Me.TBTAjudaREf.Size = New System.Drawing.Size(23, 22)
        Me.TBTAjudaREf.Text = "ToolStripButton1"
        Me.TBTAjudaREf.ToolTipText = "Ajuda"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(232, 638)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(584, 13)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Introdueix els grups de comptes que te permisos aquest usuari separats per una co" & _
            "ma (si permissos totals, deixar en blanc):"
        '
        'tbPrivilegiComptes
        '
        Me.tbPrivilegiComptes.Location = New System.Drawing.Point(235, 654)
        Me.tbPrivilegiComptes.MaxLength = 256
        Me.tbPrivilegiComptes.Name = "tbPrivilegiComptes"
        Me.tbPrivilegiComptes.Size = New System.Drawing.Size(578, 20)
        Me.tbPrivilegiComptes.TabIndex = 29
        '
        'btnGuardarPrivCompt
        '
        Me.btnGuardarPrivCompt.Image = My.Resources.Resources.Diskette
        Me.btnGuardarPrivCompt.Location = New System.Drawing.Point(816, 654)
        Me.btnGuardarPrivCompt.Name = "btnGuardarPrivCompt"
        Me.btnGuardarPrivCompt.Size = New System.Drawing.Size(20, 20)
        Me.btnGuardarPrivCompt.TabIndex = 30
        Me.btnGuardarPrivCompt.UseVisualStyleBackColor = True
        '
        'GestioPermisos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(839, 677)
        Me.Controls.Add(Me.btnGuardarPrivCompt)
        Me.Controls.Add(Me.tbPrivilegiComptes)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.UGMenu)
        Me.Controls.Add(Me.UGUsr)
        Me.Controls.Add(Me.CBSeleEmpresa)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "GestioPermisos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestió de permisos"
        Me.MenMouse.ResumeLayout(False)
        CType(Me.DsGral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UGMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UGUsr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsEditable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Imatges As System.Windows.Forms.ImageList
    Friend WithEvents MenMouse As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Habilitar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CBSeleEmpresa As System.Windows.Forms.ComboBox
    Friend WithEvents UGMenu As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UGUsr As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents DsGral As HermesComptable.DsGeneral
    Friend WithEvents Deshabilitar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DsEditable As HermesComptable.DsGeneral
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TBTAjudaREf As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbPrivilegiComptes As System.Windows.Forms.TextBox
    Friend WithEvents btnGuardarPrivCompt As System.Windows.Forms.Button

End Class
