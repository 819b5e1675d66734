Partial Class MenuPral
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MenuPral))
        Me.ImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.LlEmpresa = New System.Windows.Forms.ComboBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Linia = New System.Windows.Forms.Label()
        Me.BtSortir = New System.Windows.Forms.Button()
        Me.DtFecha = New System.Windows.Forms.DateTimePicker()
        Me.CBSELExercicis = New System.Windows.Forms.ComboBox()
        Me.DatasetGral = New DataSetGeneral.DatasetGral()
        Me.LRutaMenu = New System.Windows.Forms.Label()
        Me.GBControls = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.AmuntLeft = New System.Windows.Forms.PictureBox()
        Me.SotaLeft = New System.Windows.Forms.PictureBox()
        Me.SotaRight = New System.Windows.Forms.PictureBox()
        Me.AmuntRight = New System.Windows.Forms.PictureBox()
        Me.AmuntMig = New System.Windows.Forms.PictureBox()
        Me.DretaMig = New System.Windows.Forms.PictureBox()
        Me.SotaMig = New System.Windows.Forms.PictureBox()
        Me.LVersio = New System.Windows.Forms.Label()
        Me.BTAjudaGeneral = New System.Windows.Forms.Label()
        Me.TELDARENIntegrar = New System.Windows.Forms.PictureBox()
        Me.TELDARENWebLink = New System.Windows.Forms.PictureBox()
        Me.TELDARENInterconnexio = New System.Windows.Forms.PictureBox()
        Me.LWeb = New System.Windows.Forms.Label()
        Me.LNotes = New System.Windows.Forms.Label()
        Me.pbLogoBanc9 = New System.Windows.Forms.PictureBox()
        Me.pbLogoBanc8 = New System.Windows.Forms.PictureBox()
        Me.pbLogoBanc7 = New System.Windows.Forms.PictureBox()
        Me.pbLogoBanc6 = New System.Windows.Forms.PictureBox()
        Me.pbLogoBanc5 = New System.Windows.Forms.PictureBox()
        Me.pbLogoBanc4 = New System.Windows.Forms.PictureBox()
        Me.pbLogoBanc3 = New System.Windows.Forms.PictureBox()
        Me.pbLogoBanc2 = New System.Windows.Forms.PictureBox()
        Me.pbLogoBanc1 = New System.Windows.Forms.PictureBox()
        Me.pbLogoBanc0 = New System.Windows.Forms.PictureBox()
        Me.LManualUsr = New System.Windows.Forms.Label()
        CType(Me.DatasetGral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBControls.SuspendLayout()
        CType(Me.AmuntLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SotaLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SotaRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmuntRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmuntMig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DretaMig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SotaMig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TELDARENIntegrar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TELDARENWebLink, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TELDARENInterconnexio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLogoBanc9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLogoBanc8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLogoBanc7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLogoBanc6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLogoBanc5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLogoBanc4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLogoBanc3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLogoBanc2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLogoBanc1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLogoBanc0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImgList
        '
        Me.ImgList.ImageStream = CType(resources.GetObject("ImgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgList.TransparentColor = System.Drawing.Color.Transparent
        Me.ImgList.Images.SetKeyName(0, "")
        Me.ImgList.Images.SetKeyName(1, "")
        Me.ImgList.Images.SetKeyName(2, "")
        Me.ImgList.Images.SetKeyName(3, "")
        Me.ImgList.Images.SetKeyName(4, "")
        Me.ImgList.Images.SetKeyName(5, "")
        Me.ImgList.Images.SetKeyName(6, "")
        Me.ImgList.Images.SetKeyName(7, "")
        Me.ImgList.Images.SetKeyName(8, "G2_BOX.BMP")
        Me.ImgList.Images.SetKeyName(9, "00.BMP")
        Me.ImgList.Images.SetKeyName(10, "01.BMP")
        Me.ImgList.Images.SetKeyName(11, "05.BMP")
        '
        'LlEmpresa
        '
        Me.LlEmpresa.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.LlEmpresa.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.LlEmpresa.DropDownHeight = 200
        Me.LlEmpresa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LlEmpresa.DropDownWidth = 200
        Me.LlEmpresa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LlEmpresa.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LlEmpresa.ForeColor = System.Drawing.Color.Maroon
        Me.LlEmpresa.FormattingEnabled = True
        Me.LlEmpresa.IntegralHeight = False
        Me.LlEmpresa.Location = New System.Drawing.Point(106, 5)
        Me.LlEmpresa.Name = "LlEmpresa"
        Me.LlEmpresa.Size = New System.Drawing.Size(291, 23)
        Me.LlEmpresa.TabIndex = 40
        Me.LlEmpresa.TabStop = False
        '
        'Timer1
        '
        '
        'Linia
        '
        Me.Linia.BackColor = System.Drawing.Color.Silver
        Me.Linia.ForeColor = System.Drawing.Color.Silver
        Me.Linia.Location = New System.Drawing.Point(739, 125)
        Me.Linia.Name = "Linia"
        Me.Linia.Size = New System.Drawing.Size(2, 23)
        Me.Linia.TabIndex = 2
        Me.Linia.Visible = False
        '
        'BtSortir
        '
        Me.BtSortir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtSortir.FlatAppearance.BorderSize = 0
        Me.BtSortir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtSortir.Image = My.Resources.Resources.BotoNormal
        Me.BtSortir.Location = New System.Drawing.Point(27, 501)
        Me.BtSortir.Name = "BtSortir"
        Me.BtSortir.Size = New System.Drawing.Size(56, 50)
        Me.BtSortir.TabIndex = 4000
        Me.BtSortir.TabStop = False
        Me.BtSortir.UseVisualStyleBackColor = True
        '
        'DtFecha
        '
        Me.DtFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtFecha.Location = New System.Drawing.Point(105, 56)
        Me.DtFecha.Name = "DtFecha"
        Me.DtFecha.Size = New System.Drawing.Size(83, 20)
        Me.DtFecha.TabIndex = 60
        Me.DtFecha.TabStop = False
        Me.DtFecha.Value = New Date(2007, 4, 18, 0, 0, 0, 0)
        '
        'CBSELExercicis
        '
        Me.CBSELExercicis.DataSource = Me.DatasetGral.Exercicis
        Me.CBSELExercicis.DisplayMember = "IdExercici"
        Me.CBSELExercicis.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CBSELExercicis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBSELExercicis.ForeColor = System.Drawing.Color.Maroon
        Me.CBSELExercicis.FormattingEnabled = True
        Me.CBSELExercicis.Location = New System.Drawing.Point(105, 32)
        Me.CBSELExercicis.Name = "CBSELExercicis"
        Me.CBSELExercicis.Size = New System.Drawing.Size(150, 21)
        Me.CBSELExercicis.TabIndex = 50
        Me.CBSELExercicis.TabStop = False
        Me.CBSELExercicis.ValueMember = "IdExercici"
        '
        'DatasetGral
        '
        Me.DatasetGral.DataSetName = "DatasetGral"
        Me.DatasetGral.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'LRutaMenu
        '
        Me.LRutaMenu.AutoSize = True
        Me.LRutaMenu.Location = New System.Drawing.Point(202, 517)
        Me.LRutaMenu.Name = "LRutaMenu"
        Me.LRutaMenu.Size = New System.Drawing.Size(0, 13)
        Me.LRutaMenu.TabIndex = 7
        Me.LRutaMenu.Visible = False
        '
        'GBControls
        '
        Me.GBControls.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GBControls.BackColor = System.Drawing.Color.Transparent
        Me.GBControls.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GBControls.Controls.Add(Me.LlEmpresa)
        Me.GBControls.Controls.Add(Me.Label4)
        Me.GBControls.Controls.Add(Me.Label3)
        Me.GBControls.Controls.Add(Me.Label2)
        Me.GBControls.Controls.Add(Me.Label1)
        Me.GBControls.Controls.Add(Me.DtFecha)
        Me.GBControls.Controls.Add(Me.CBSELExercicis)
        Me.GBControls.Location = New System.Drawing.Point(361, 43)
        Me.GBControls.Name = "GBControls"
        Me.GBControls.Size = New System.Drawing.Size(403, 79)
        Me.GBControls.TabIndex = 100
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(105, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(293, 25)
        Me.Label4.TabIndex = 64
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(24, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 18)
        Me.Label3.TabIndex = 63
        Me.Label3.Text = "Data"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(24, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 18)
        Me.Label2.TabIndex = 62
        Me.Label2.Text = "Exercici"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 18)
        Me.Label1.TabIndex = 61
        Me.Label1.Text = "Empresa"
        '
        'AmuntLeft
        '
        Me.AmuntLeft.Image = My.Resources.Resources.AmuntEsquerra
        Me.AmuntLeft.Location = New System.Drawing.Point(0, 0)
        Me.AmuntLeft.Name = "AmuntLeft"
        Me.AmuntLeft.Size = New System.Drawing.Size(329, 142)
        Me.AmuntLeft.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.AmuntLeft.TabIndex = 63
        Me.AmuntLeft.TabStop = False
        '
        'SotaLeft
        '
        Me.SotaLeft.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SotaLeft.Image = My.Resources.Resources.AbaixEsquerra
        Me.SotaLeft.Location = New System.Drawing.Point(0, 473)
        Me.SotaLeft.Name = "SotaLeft"
        Me.SotaLeft.Size = New System.Drawing.Size(226, 100)
        Me.SotaLeft.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.SotaLeft.TabIndex = 64
        Me.SotaLeft.TabStop = False
        '
        'SotaRight
        '
        Me.SotaRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SotaRight.Image = My.Resources.Resources.Abaixdreta
        Me.SotaRight.Location = New System.Drawing.Point(246, 166)
        Me.SotaRight.Name = "SotaRight"
        Me.SotaRight.Size = New System.Drawing.Size(560, 407)
        Me.SotaRight.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.SotaRight.TabIndex = 65
        Me.SotaRight.TabStop = False
        '
        'AmuntRight
        '
        Me.AmuntRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AmuntRight.Image = My.Resources.Resources.AmuntDreta
        Me.AmuntRight.Location = New System.Drawing.Point(361, 0)
        Me.AmuntRight.Name = "AmuntRight"
        Me.AmuntRight.Size = New System.Drawing.Size(445, 142)
        Me.AmuntRight.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.AmuntRight.TabIndex = 66
        Me.AmuntRight.TabStop = False
        '
        'AmuntMig
        '
        Me.AmuntMig.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AmuntMig.Image = My.Resources.Resources.AmuntMigEstirar_horitzontal
        Me.AmuntMig.Location = New System.Drawing.Point(321, 0)
        Me.AmuntMig.Name = "AmuntMig"
        Me.AmuntMig.Size = New System.Drawing.Size(68, 142)
        Me.AmuntMig.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.AmuntMig.TabIndex = 67
        Me.AmuntMig.TabStop = False
        '
        'DretaMig
        '
        Me.DretaMig.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DretaMig.Image = My.Resources.Resources.Migdreta_estirar_vertical_
        Me.DretaMig.Location = New System.Drawing.Point(717, 128)
        Me.DretaMig.Name = "DretaMig"
        Me.DretaMig.Size = New System.Drawing.Size(89, 70)
        Me.DretaMig.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DretaMig.TabIndex = 68
        Me.DretaMig.TabStop = False
        '
        'SotaMig
        '
        Me.SotaMig.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SotaMig.Image = My.Resources.Resources.AbaixMig_estirar_horitzontal_
        Me.SotaMig.Location = New System.Drawing.Point(225, 503)
        Me.SotaMig.Name = "SotaMig"
        Me.SotaMig.Size = New System.Drawing.Size(39, 70)
        Me.SotaMig.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SotaMig.TabIndex = 69
        Me.SotaMig.TabStop = False
        '
        'LVersio
        '
        Me.LVersio.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LVersio.AutoSize = True
        Me.LVersio.BackColor = System.Drawing.Color.Transparent
        Me.LVersio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LVersio.Location = New System.Drawing.Point(37, 554)
        Me.LVersio.Name = "LVersio"
        Me.LVersio.Size = New System.Drawing.Size(54, 13)
        Me.LVersio.TabIndex = 4001
        Me.LVersio.Text = "Versió 1.0"
        '
        'BTAjudaGeneral
        '
        Me.BTAjudaGeneral.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BTAjudaGeneral.BackColor = System.Drawing.Color.Transparent
        Me.BTAjudaGeneral.Image = My.Resources.Resources.Interrogant2_32x321
        Me.BTAjudaGeneral.Location = New System.Drawing.Point(6, 546)
        Me.BTAjudaGeneral.Name = "BTAjudaGeneral"
        Me.BTAjudaGeneral.Size = New System.Drawing.Size(25, 25)
        Me.BTAjudaGeneral.TabIndex = 4002
        Me.BTAjudaGeneral.Text = "    "
        '
        'TELDARENIntegrar
        '
        Me.TELDARENIntegrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TELDARENIntegrar.Image = My.Resources.Resources.TELDARENIntegra
        Me.TELDARENIntegrar.Location = New System.Drawing.Point(650, 473)
        Me.TELDARENIntegrar.Name = "TELDARENIntegrar"
        Me.TELDARENIntegrar.Size = New System.Drawing.Size(40, 40)
        Me.TELDARENIntegrar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TELDARENIntegrar.TabIndex = 4003
        Me.TELDARENIntegrar.TabStop = False
        Me.TELDARENIntegrar.Visible = False
        '
        'TELDARENWebLink
        '
        Me.TELDARENWebLink.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TELDARENWebLink.Image = My.Resources.Resources.logo_corporatiu
        Me.TELDARENWebLink.Location = New System.Drawing.Point(742, 473)
        Me.TELDARENWebLink.Name = "TELDARENWebLink"
        Me.TELDARENWebLink.Size = New System.Drawing.Size(40, 40)
        Me.TELDARENWebLink.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TELDARENWebLink.TabIndex = 4004
        Me.TELDARENWebLink.TabStop = False
        Me.TELDARENWebLink.Visible = False
        '
        'TELDARENInterconnexio
        '
        Me.TELDARENInterconnexio.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TELDARENInterconnexio.Image = My.Resources.Resources.TELDARENIntercon
        Me.TELDARENInterconnexio.Location = New System.Drawing.Point(696, 473)
        Me.TELDARENInterconnexio.Name = "TELDARENInterconnexio"
        Me.TELDARENInterconnexio.Size = New System.Drawing.Size(40, 40)
        Me.TELDARENInterconnexio.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TELDARENInterconnexio.TabIndex = 4005
        Me.TELDARENInterconnexio.TabStop = False
        Me.TELDARENInterconnexio.Visible = False
        '
        'LWeb
        '
        Me.LWeb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LWeb.AutoSize = True
        Me.LWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LWeb.ForeColor = System.Drawing.Color.Blue
        Me.LWeb.Location = New System.Drawing.Point(161, 554)
        Me.LWeb.Name = "LWeb"
        Me.LWeb.Size = New System.Drawing.Size(99, 13)
        Me.LWeb.TabIndex = 4007
        Me.LWeb.Text = "www.programari.example"
        '
        'LNotes
        '
        Me.LNotes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LNotes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LNotes.Image = My.Resources.Resources.Notepad_32x32
        Me.LNotes.Location = New System.Drawing.Point(765, 6)
        Me.LNotes.Name = "LNotes"
        Me.LNotes.Size = New System.Drawing.Size(35, 39)
        Me.LNotes.TabIndex = 4008
        '
        'pbLogoBanc9
        '
        Me.pbLogoBanc9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbLogoBanc9.BackColor = System.Drawing.Color.Transparent
        Me.pbLogoBanc9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbLogoBanc9.Location = New System.Drawing.Point(328, 523)
        Me.pbLogoBanc9.Name = "pbLogoBanc9"
        Me.pbLogoBanc9.Size = New System.Drawing.Size(40, 40)
        Me.pbLogoBanc9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbLogoBanc9.TabIndex = 4009
        Me.pbLogoBanc9.TabStop = False
        Me.pbLogoBanc9.Visible = False
        '
        'pbLogoBanc8
        '
        Me.pbLogoBanc8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbLogoBanc8.BackColor = System.Drawing.Color.Transparent
        Me.pbLogoBanc8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbLogoBanc8.Location = New System.Drawing.Point(374, 523)
        Me.pbLogoBanc8.Name = "pbLogoBanc8"
        Me.pbLogoBanc8.Size = New System.Drawing.Size(40, 40)
        Me.pbLogoBanc8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbLogoBanc8.TabIndex = 4010
        Me.pbLogoBanc8.TabStop = False
        Me.pbLogoBanc8.Visible = False
        '
        'pbLogoBanc7
        '
        Me.pbLogoBanc7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbLogoBanc7.BackColor = System.Drawing.Color.Transparent
        Me.pbLogoBanc7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbLogoBanc7.Location = New System.Drawing.Point(420, 523)
        Me.pbLogoBanc7.Name = "pbLogoBanc7"
        Me.pbLogoBanc7.Size = New System.Drawing.Size(40, 40)
        Me.pbLogoBanc7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbLogoBanc7.TabIndex = 4011
        Me.pbLogoBanc7.TabStop = False
        Me.pbLogoBanc7.Visible = False
        '
        'pbLogoBanc6
        '
        Me.pbLogoBanc6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbLogoBanc6.BackColor = System.Drawing.Color.Transparent
        Me.pbLogoBanc6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbLogoBanc6.Location = New System.Drawing.Point(466, 523)
        Me.pbLogoBanc6.Name = "pbLogoBanc6"
        Me.pbLogoBanc6.Size = New System.Drawing.Size(40, 40)
        Me.pbLogoBanc6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbLogoBanc6.TabIndex = 4012
        Me.pbLogoBanc6.TabStop = False
        Me.pbLogoBanc6.Visible = False
        '
        'pbLogoBanc5
        '
        Me.pbLogoBanc5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbLogoBanc5.BackColor = System.Drawing.Color.Transparent
        Me.pbLogoBanc5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbLogoBanc5.Location = New System.Drawing.Point(512, 523)
        Me.pbLogoBanc5.Name = "pbLogoBanc5"
        Me.pbLogoBanc5.Size = New System.Drawing.Size(40, 40)
        Me.pbLogoBanc5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbLogoBanc5.TabIndex = 4013
        Me.pbLogoBanc5.TabStop = False
        Me.pbLogoBanc5.Visible = False
        '
        'pbLogoBanc4
        '
        Me.pbLogoBanc4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbLogoBanc4.BackColor = System.Drawing.Color.Transparent
        Me.pbLogoBanc4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbLogoBanc4.Location = New System.Drawing.Point(558, 521)
        Me.pbLogoBanc4.Name = "pbLogoBanc4"
        Me.pbLogoBanc4.Size = New System.Drawing.Size(40, 40)
        Me.pbLogoBanc4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbLogoBanc4.TabIndex = 4014
        Me.pbLogoBanc4.TabStop = False
        Me.pbLogoBanc4.Visible = False
        '
        'pbLogoBanc3
        '
        Me.pbLogoBanc3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbLogoBanc3.BackColor = System.Drawing.Color.Transparent
        Me.pbLogoBanc3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbLogoBanc3.Location = New System.Drawing.Point(604, 521)
        Me.pbLogoBanc3.Name = "pbLogoBanc3"
        Me.pbLogoBanc3.Size = New System.Drawing.Size(40, 40)
        Me.pbLogoBanc3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbLogoBanc3.TabIndex = 4015
        Me.pbLogoBanc3.TabStop = False
        Me.pbLogoBanc3.Visible = False
        '
        'pbLogoBanc2
        '
        Me.pbLogoBanc2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbLogoBanc2.BackColor = System.Drawing.Color.Transparent
        Me.pbLogoBanc2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbLogoBanc2.Location = New System.Drawing.Point(650, 521)
        Me.pbLogoBanc2.Name = "pbLogoBanc2"
        Me.pbLogoBanc2.Size = New System.Drawing.Size(40, 40)
        Me.pbLogoBanc2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbLogoBanc2.TabIndex = 4016
        Me.pbLogoBanc2.TabStop = False
        Me.pbLogoBanc2.Visible = False
        '
        'pbLogoBanc1
        '
        Me.pbLogoBanc1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbLogoBanc1.BackColor = System.Drawing.Color.Transparent
        Me.pbLogoBanc1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbLogoBanc1.Location = New System.Drawing.Point(696, 521)
        Me.pbLogoBanc1.Name = "pbLogoBanc1"
        Me.pbLogoBanc1.Size = New System.Drawing.Size(40, 40)
        Me.pbLogoBanc1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbLogoBanc1.TabIndex = 4017
        Me.pbLogoBanc1.TabStop = False
        Me.pbLogoBanc1.Visible = False
        '
        'pbLogoBanc0
        '
        Me.pbLogoBanc0.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbLogoBanc0.BackColor = System.Drawing.Color.Transparent
        Me.pbLogoBanc0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbLogoBanc0.Location = New System.Drawing.Point(742, 521)
        Me.pbLogoBanc0.Name = "pbLogoBanc0"
        Me.pbLogoBanc0.Size = New System.Drawing.Size(40, 40)
        Me.pbLogoBanc0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbLogoBanc0.TabIndex = 4018
        Me.pbLogoBanc0.TabStop = False
        Me.pbLogoBanc0.Visible = False
        '
        'LManualUsr
        '
        Me.LManualUsr.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LManualUsr.AutoSize = True
        Me.LManualUsr.BackColor = System.Drawing.Color.Transparent
        Me.LManualUsr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LManualUsr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LManualUsr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LManualUsr.Location = New System.Drawing.Point(133, 147)
        Me.LManualUsr.Name = "LManualUsr"
        Me.LManualUsr.Size = New System.Drawing.Size(117, 16)
        Me.LManualUsr.TabIndex = 4020
        Me.LManualUsr.Text = "Manual d'usuari"
        '
        'MenuPral
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(806, 573)
        Me.Controls.Add(Me.LManualUsr)
        Me.Controls.Add(Me.pbLogoBanc0)
        Me.Controls.Add(Me.pbLogoBanc1)
        Me.Controls.Add(Me.pbLogoBanc2)
        Me.Controls.Add(Me.pbLogoBanc3)
        Me.Controls.Add(Me.pbLogoBanc4)
        Me.Controls.Add(Me.pbLogoBanc5)
        Me.Controls.Add(Me.pbLogoBanc6)
        Me.Controls.Add(Me.pbLogoBanc7)
        Me.Controls.Add(Me.pbLogoBanc8)
        Me.Controls.Add(Me.pbLogoBanc9)
        Me.Controls.Add(Me.LNotes)
        Me.Controls.Add(Me.LWeb)
        Me.Controls.Add(Me.LVersio)
        Me.Controls.Add(Me.TELDARENInterconnexio)
        Me.Controls.Add(Me.TELDARENWebLink)
        Me.Controls.Add(Me.TELDARENIntegrar)
        Me.Controls.Add(Me.BTAjudaGeneral)
        Me.Controls.Add(Me.SotaLeft)
        Me.Controls.Add(Me.GBControls)
        Me.Controls.Add(Me.AmuntRight)
        Me.Controls.Add(Me.AmuntLeft)
        Me.Controls.Add(Me.LRutaMenu)
        Me.Controls.Add(Me.Linia)
        Me.Controls.Add(Me.SotaRight)
        Me.Controls.Add(Me.AmuntMig)
        Me.Controls.Add(Me.SotaMig)
        Me.Controls.Add(Me.DretaMig)
        Me.Controls.Add(Me.BtSortir)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "MenuPral"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "text pro"
        CType(Me.DatasetGral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBControls.ResumeLayout(False)
        Me.GBControls.PerformLayout()
        CType(Me.AmuntLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SotaLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SotaRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmuntRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmuntMig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DretaMig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SotaMig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TELDARENIntegrar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TELDARENWebLink, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TELDARENInterconnexio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLogoBanc9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLogoBanc8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLogoBanc7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLogoBanc6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLogoBanc5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLogoBanc4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLogoBanc3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLogoBanc2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLogoBanc1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLogoBanc0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
