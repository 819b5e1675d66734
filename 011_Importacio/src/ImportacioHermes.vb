' Runs as a confirmation dialog before a company's data is replaced: when first shown it hides
' itself, warns that the current company's data will be erased, reads the current company and
' exercise from GV, asks the user to validate through UsrValidacio, and only then shows itself
' again. The UtilitatsBD connection given to the constructor or to passarCon is shared by
' RutinesUtilitaris and UsrValidacio, so passarCon must have run before the Shown handler reaches
' VUsr.ShowDialog. The form also holds DsGeneral datasets, MySQL adapters, command builders and
' HiHa flags as form-level state, and binds the exercise combo to DsGral5.Exercicis.
Imports System.Data
Imports MySql.Data.MySqlClient
Imports ClassesBd.UtilitatsBD
Imports ClassesBd.RutinesUtilitaris
Imports DataSetGeneral
Imports System.Data.SqlClient
Imports ClassesBd
Imports System.Windows.Forms
Imports ValidacioUsrTasques
Imports GlobalVars
Imports AjudaRef
Imports AjudaRef.AyudaRef

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ImportacioHermes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportacioHermes))
        Me.BTRecuperacioHermes = New System.Windows.Forms.Button()
        Me.DsGral = New DsGeneral()
        Me.DsGral1 = New DsGeneral()
        Me.DsGral2 = New DsGeneral()
        Me.ObrirFitxerDialog = New System.Windows.Forms.OpenFileDialog()
        Me.DsGral3 = New DsGeneral()
        Me.BEstat = New System.Windows.Forms.StatusStrip()
        Me.BEBProgres = New System.Windows.Forms.ToolStripProgressBar()
        Me.DsGral4 = New DsGeneral()
        Me.DsGral5 = New DsGeneral()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TBTAjudaRef = New System.Windows.Forms.ToolStripButton()
        Me.LProcesActual = New System.Windows.Forms.Label()
        Me.PRellotge = New System.Windows.Forms.PictureBox()
        Me.LExercici = New System.Windows.Forms.Label()
        Me.CBExercicis = New System.Windows.Forms.ComboBox()
        CType(Me.DsGral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsGral1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsGral2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsGral3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BEstat.SuspendLayout()
        CType(Me.DsGral4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsGral5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.PRellotge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BTRecuperacioHermes
        '
        Me.BTRecuperacioHermes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTRecuperacioHermes.Location = New System.Drawing.Point(123, 28)
        Me.BTRecuperacioHermes.Name = "BTRecuperacioHermes"
        Me.BTRecuperacioHermes.Size = New System.Drawing.Size(199, 27)
        Me.BTRecuperacioHermes.TabIndex = 1
        Me.BTRecuperacioHermes.Text = "&Recuperar Empresa"
        Me.BTRecuperacioHermes.UseVisualStyleBackColor = True
        '
        'DsGral
        '
        Me.DsGral.DataSetName = "DsGeneral"
        Me.DsGral.EnforceConstraints = False
        Me.DsGral.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DsGral1
        '
        Me.DsGral1.DataSetName = "DsGeneral"
        Me.DsGral1.EnforceConstraints = False
        Me.DsGral1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DsGral2
        '
        Me.DsGral2.DataSetName = "DsGeneral"
        Me.DsGral2.EnforceConstraints = False
        Me.DsGral2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ObrirFitxerDialog
        '
        Me.ObrirFitxerDialog.Filter = "Arxiu Xml  (*.XML)|*.XML"
        '
        'DsGral3
        '
        Me.DsGral3.DataSetName = "DsGeneral"
        Me.DsGral3.EnforceConstraints = False
        Me.DsGral3.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BEstat
        '
        Me.BEstat.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BEBProgres})
        Me.BEstat.Location = New System.Drawing.Point(0, 126)
        Me.BEstat.Name = "BEstat"
        Me.BEstat.Size = New System.Drawing.Size(344, 22)
        Me.BEstat.TabIndex = 2
        Me.BEstat.Text = "StatusStrip1"
        '
        'BEBProgres
        '
        Me.BEBProgres.ForeColor = System.Drawing.Color.ForestGreen
        Me.BEBProgres.Name = "BEBProgres"
        Me.BEBProgres.Size = New System.Drawing.Size(100, 16)
        Me.BEBProgres.Visible = False
        '
        'DsGral4
        '
        Me.DsGral4.DataSetName = "DsGeneral"
        Me.DsGral4.EnforceConstraints = False
        Me.DsGral4.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DsGral5
        '
        Me.DsGral5.DataSetName = "DsGeneral"
        Me.DsGral5.EnforceConstraints = False
        Me.DsGral5.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TBTAjudaRef})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(344, 25)
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TBTAjudaRef
        '
        Me.TBTAjudaRef.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TBTAjudaRef.Image = My.Resources.Resources.Interrogant2_32x32
        Me.TBTAjudaRef.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TBTAjudaRef.Name = "TBTAjudaRef"
        Me.TBTAjudaRef.Size = New System.Drawing.Size(23, 22)
        Me.TBTAjudaRef.Text = "ToolStripButton1"
        '
        'LProcesActual
        '
        Me.LProcesActual.AutoSize = True
        Me.LProcesActual.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LProcesActual.Location = New System.Drawing.Point(119, 70)
        Me.LProcesActual.Name = "LProcesActual"
        Me.LProcesActual.Size = New System.Drawing.Size(208, 16)
        Me.LProcesActual.TabIndex = 4
        Me.LProcesActual.Text = "                                                  "
        '
        'PRellotge
        '
        Me.PRellotge.Image = My.Resources.Resources.Hglass
        Me.PRellotge.Location = New System.Drawing.Point(0, 28)
        Me.PRellotge.Name = "PRellotge"
        Me.PRellotge.Size = New System.Drawing.Size(100, 85)
        Me.PRellotge.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PRellotge.TabIndex = 5
        Me.PRellotge.TabStop = False
        Me.PRellotge.Visible = False
        '
        'LExercici
        '
        Me.LExercici.AutoSize = True
        Me.LExercici.Location = New System.Drawing.Point(119, 103)
        Me.LExercici.Name = "LExercici"
        Me.LExercici.Size = New System.Drawing.Size(52, 13)
        Me.LExercici.TabIndex = 6
        Me.LExercici.Text = "Exercicis:"
        Me.LExercici.Visible = False
        '
        'CBExercicis
        '
        Me.CBExercicis.DataSource = Me.DsGral5.Exercicis
        Me.CBExercicis.DisplayMember = "NomExercici"
        Me.CBExercicis.FormattingEnabled = True
        Me.CBExercicis.Location = New System.Drawing.Point(177, 100)
        Me.CBExercicis.Name = "CBExercicis"
        Me.CBExercicis.Size = New System.Drawing.Size(145, 21)
        Me.CBExercicis.TabIndex = 7
        Me.CBExercicis.ValueMember = "IdExercici"
        Me.CBExercicis.Visible = False
        '
        'ImportacioHermes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(344, 148)
        Me.Controls.Add(Me.CBExercicis)
        Me.Controls.Add(Me.LExercici)
        Me.Controls.Add(Me.PRellotge)
        Me.Controls.Add(Me.LProcesActual)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.BEstat)
        Me.Controls.Add(Me.BTRecuperacioHermes)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ImportacioHermes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Importar dades"
        CType(Me.DsGral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsGral1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsGral2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsGral3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BEstat.ResumeLayout(False)
        Me.BEstat.PerformLayout()
        CType(Me.DsGral4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsGral5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.PRellotge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DsGral As DsGeneral
    Friend WithEvents BTRecuperacioHermes As System.Windows.Forms.Button
    Friend WithEvents DsGral1 As DsGeneral
    Friend WithEvents DsGral2 As DsGeneral
    Friend WithEvents ObrirFitxerDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents DsGral3 As DsGeneral
    Friend WithEvents BEstat As System.Windows.Forms.StatusStrip
    Friend WithEvents BEBProgres As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents DsGral4 As DsGeneral
    Friend WithEvents DsGral5 As DsGeneral
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TBTAjudaRef As System.Windows.Forms.ToolStripButton
    Friend WithEvents LProcesActual As System.Windows.Forms.Label
    Friend WithEvents PRellotge As System.Windows.Forms.PictureBox
    Friend WithEvents LExercici As System.Windows.Forms.Label
    Friend WithEvents CBExercicis As System.Windows.Forms.ComboBox

    Private con As UtilitatsBD
    Private rutines As RutinesUtilitaris
    ''' <summary>
    ''' 9999 marks "company not read yet"; it only changes when the Shown handler copies
    ''' GV.GVIdEmpresa, and that handler checks it to tell a first run from a repeated Shown event.
    ''' </summary>
    Dim idEmpresa As Integer = 9999 'per treballar amb la companyia
    Dim nomExercici As String = ""
    Dim ExerciciSel As Integer = 0
    Dim VUsr As UsrValidacio

    Dim Dsgral6 As New DsGeneral
    Dim Dsgral7 As New DsGeneral
    Dim Dsgral8 As New DsGeneral
    Dim Dsgral9 As New DsGeneral
    Dim Dsgral10 As New DsGeneral
    Dim Dsgral11 As New DsGeneral
    Dim Dsgral12 As New DsGeneral
    Dim Dsgral13 As New DsGeneral
    Dim Dsgral14 As New DsGeneral
    Dim Dsgral15 As New DsGeneral
    Dim DsBalancAP As New DsGeneral
    Dim DsBalancAP7 As New DsGeneral
    Dim DsBalancAP8 As New DsGeneral
    Dim DsBalancAP9 As New DsGeneral
    Dim DsBalancAP10 As New DsGeneral
    Dim DsPeriodes As New DsGeneral

    Dim DTP, DTM, DTC, DTD, DTB, DTE, DTBS, DTCC As MySqlDataAdapter
    Dim DTOpe, DTJournal, DTMarcaOped, DTAmortitzacions, DTMarcaAmortitzacions As MySqlDataAdapter
    Dim DTConfig, DTVenci, DTPressupost As MySqlDataAdapter
    Dim DTBalancAP, DTBalancAP7, DTBalancAP8, DTBalancAP9, DTBalancAP10, DTPeriodes As MySqlDataAdapter
    Dim CBJ, CBOpe, CBCC, CBBS, CBMO As MySqlCommandBuilder
    Dim CBConfig, CBVenci, CBPressupost As MySqlCommandBuilder
    Dim CBD, CBP, CBM, CBC, CBB, CBE, CBAmo, CBMarcaAmo As MySqlCommandBuilder
    Dim CBConfiguracio As MySqlCommandBuilder
    Dim CBBalancAP, CBBalancAP7, CBBalancAP8, CBBalancAP9, CBBalancAP10 As MySqlCommandBuilder
    Dim CBPeriodes As MySqlCommandBuilder
    Dim OrdreInsert As New MySqlCommand 'els valors dels inserts de placompte i major, com a paràmetres (NullsObj)
    Dim ds As New DsGeneral
    Dim RecuperacioOk As Boolean = False
    Dim HiHaMoneda, hihaConceptes, hihaComptes As Boolean
    Dim hihaMajor, HiHaBalanc, HiHaExer, hihaCC, hihaMO As Boolean
    Dim HiHaDiari, HiHaOpeD As Boolean
    Dim HiHaBancs, HiHaAmo As Boolean
    Dim HiHaMarcaAmo, HiHaConfig, HiHaVenci, HiHaPressupost As Boolean
    Dim HiHaBalancAP, HiHaBalancAP7, HiHaBalancAP8, HiHaBalancAP9, HiHaBalancAP10 As Boolean
    Dim hihaperiodes As Boolean
    Dim SelExercici As Boolean = False
    ''' <summary>
    ''' Shared, so one value is seen by every instance of this form; it starts as True.
    ''' </summary>
    Public Shared missatgeSortirOKOI As Boolean = True

    Public Sub New()

        ' The UI culture is set before InitializeComponent so that the resource manager used there
        ' looks up Catalan resources first.
        My.Application.ChangeUICulture("ca")

        ' Aquesta crida és necessària per a el Dissenyador.
        InitializeComponent()

        ' Afegeix qualsevol inicialització després de la crida InitializeComponent().

    End Sub

    Public Sub New(ByVal connectar As UtilitatsBD)

        ' Chaining to the parameterless constructor sets the culture and creates the controls
        ' before the connection is stored.
        Me.New()

        ' Afegeix qualsevol inicialització després de la crida InitializeComponent().
        Me.passarCon(connectar)
    End Sub

    ''' <summary>
    ''' Lets a form built with the parameterless constructor receive its connection later; the same
    ''' UtilitatsBD instance is passed to both helpers.
    ''' </summary>
    Public Sub passarCon(ByVal connectar As UtilitatsBD)

        con = connectar
        rutines = New RutinesUtilitaris(connectar)
        VUsr = New UsrValidacio(con)
    End Sub

    Private Sub ImportacioHermes_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' While the exercise combo is visible, every close request is refused, including the
        ' Me.Close calls in the Shown handler; the designer starts it hidden, so those calls still
        ' close the form.
        If CBExercicis.Visible Then
            e.Cancel = True
        End If

    End Sub

    Private Sub ImportacioHermes_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Dim ruta As String
        Dim msgres As MsgBoxResult
        Dim msgres2 As MsgBoxResult
        Dim exce2 As Exception

        ' Mono raises Shown again at the Me.Show below; the company is already read by then.
        If idEmpresa <> 9999 Then Exit Sub
        ' The wait image is looked for under Logos in the application folder; if it cannot be
        ' loaded, the designer's Hglass image stays in place.
        ruta = My.Application.Info.DirectoryPath & "\Logos\espera.gif"
        Try
            Me.PRellotge.Image = Image.FromFile(ruta)
        Catch exce2
            'ignora l'error
        End Try
        ' The form is hidden first so that only the prompts are visible while the user decides.
        Me.Hide()
        msgres2 = MsgBox("Si continua les dades de la empresa actual s'esborraran, vol continuar?", MsgBoxStyle.YesNo)
        If msgres2 = MsgBoxResult.No Then
            Me.Close()
            Exit Sub
        Else
            Try
                ' If reading GV throws, idEmpresa stays 9999 and the handler returns with the form
                ' still hidden rather than closed.
                idEmpresa = GV.GVIdEmpresa
                nomExercici = GV.GVNomExercici
            Catch ex As Exception
                'surt sense recuperar dades d'empresa, no depen de l'usuari ni l'empresa
                'no pot donar el símbol interrogant per el camp usuari i contrasenya, ja que no es té accés a l'empresa i no es pot recuperar l'usuari
                Exit Sub
            End Try

            ' ShowDialog returns a DialogResult that is stored as MsgBoxResult; No is 7 in both
            ' enums, so a No answer from the validation dialog closes the form.
            msgres = VUsr.ShowDialog
            If msgres = MsgBoxResult.No Then
                Me.Close()
                Exit Sub
            End If
            Me.Show()
        End If
    End Sub

End Class
