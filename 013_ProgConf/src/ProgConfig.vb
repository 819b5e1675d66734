' Declares the ProgConfig form: its Windows Forms controls, two typed datasets, and the MySQL
' data-access and helper objects that the form's code shares between calls. Every control field is
' Friend WithEvents, so any method with a Handles clause naming one of these fields is wired to
' that control's events by the compiler. Those handlers are rewired whenever the field is given a
' new instance. The constructor runs InitializeComponent before anything else, because every
' control field is Nothing until that call assigns it. Dispose releases the designer's component
' container first and then lets the base Form release the window and its child controls.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ProgConfig
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents fields must be assigned through the field itself, not a copy. Assigning a new
    ''' object unhooks the Handles-bound methods from the old instance and hooks them to the new
    ''' one, while Nothing leaves them unhooked.
    ''' </summary>
    Friend WithEvents CBXEstatOp As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TBTGuardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents LExercici1 As System.Windows.Forms.Label
    Friend WithEvents LExercici2 As System.Windows.Forms.Label
    Friend WithEvents DTIniExercici As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTFiExercici As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' The dialog fields do nothing by themselves. Calling code reads their SelectedPath, FileName
    ''' or Color only after ShowDialog returns, and should check that the result is DialogResult.OK,
    ''' since Cancel leaves the previous value in place.
    ''' </summary>
    Friend WithEvents FDImpressionsEspecials As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Dsgral As ProgConf.ConfigApp
    Friend WithEvents ObrirFitxer As System.Windows.Forms.OpenFileDialog
    Friend WithEvents DatasetGral As DataSetGeneral.DatasetGral

    Friend WithEvents CBActivarExercicis As System.Windows.Forms.CheckBox
    Friend WithEvents BTGuardar As System.Windows.Forms.Button
    Friend WithEvents CBAplExt As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TBTAjudaRef As System.Windows.Forms.ToolStripButton

    Friend WithEvents ColorsRPT As System.Windows.Forms.ColorDialog
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents BTAfefirDadesTaula As System.Windows.Forms.Button
    Friend WithEvents btRenApunt As System.Windows.Forms.Button
    Friend WithEvents BtRenOperacions As System.Windows.Forms.Button

    Friend WithEvents BTVerificarMajor As System.Windows.Forms.Button
    Friend WithEvents BTVerificarBD As System.Windows.Forms.Button
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents BTAjudaCompte As System.Windows.Forms.Button
    Friend WithEvents TxtDescCompteResultat As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TXTGrupComptes As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents CBConApuExerSeg As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TXTCompteResultat As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents BTEliminarImatge As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents BTColor As System.Windows.Forms.Button
    Friend WithEvents lcolor As System.Windows.Forms.Label
    Friend WithEvents BuscarImatge As System.Windows.Forms.Button

    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PrevImatge As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtRuta As System.Windows.Forms.TextBox
    Friend WithEvents TxtPeu As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents BTExaminar As System.Windows.Forms.Button
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TXTPercentComptesIVendes As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TxtPercentCompteICompres As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents BTCompteIVendes As System.Windows.Forms.Button
    Friend WithEvents TXTDescCompteIVendes As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents BTCompteICompres As System.Windows.Forms.Button
    Friend WithEvents TXTDescCompteICompres As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtCompteICompres As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TXTRutaAPLExt As G2NETControls.G2TextBox
    Friend WithEvents BTExaminarAPLExt As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TXTComptesIVendes As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents CBProposarCCAnterior As System.Windows.Forms.CheckBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents CBBloquejarApunts0 As System.Windows.Forms.CheckBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TXTRutaImpExp As G2NETControls.G2TextBox
    Friend WithEvents BTRutaImpExp As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtCompteGuany As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents CBConfigTELDAREN As System.Windows.Forms.CheckBox
    Friend WithEvents BTConfigTELDAREN As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TXTMarcaConcil As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents CBCentreCost As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CBDivisa As System.Windows.Forms.CheckBox
    Friend WithEvents TxtCCostCodi As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents TXTClauFree As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents btnGifEsperaElimina As System.Windows.Forms.Button
    Friend WithEvents btnGifEsperaCarrega As System.Windows.Forms.Button
    Friend WithEvents pbGifEspera As System.Windows.Forms.PictureBox
    Friend WithEvents lblGifEspera As System.Windows.Forms.Label
    Friend WithEvents ofdGifEspera As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnSubstitCompte As System.Windows.Forms.Button
    Friend WithEvents cbDesglosOberturaCC As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Work started with RunWorkerAsync runs its DoWork handler on a thread-pool thread, so that
    ''' handler must not touch the controls above directly. ProgressChanged and RunWorkerCompleted
    ''' are raised back on the thread that started the worker, normally the UI thread.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents cbRecuperarVenciments As System.Windows.Forms.CheckBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cbRecuperarCCG2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TXTPercentComptesIVendes3 As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents TXTPercentComptesIVendes2 As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents BTCompteIVendes3 As System.Windows.Forms.Button
    Friend WithEvents TXTDescCompteIVendes3 As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents TXTComptesIVendes3 As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents BTCompteIGIDespesesBanc As System.Windows.Forms.Button
    Friend WithEvents TXTDescCompteIGIDespesesBanc As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents TXTCompteIGIDespesesBanc As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents TxtPercentCompteICompres3 As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents TxtPercentCompteICompres2 As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents BTCompteDespesesBanc As System.Windows.Forms.Button
    Friend WithEvents TXTDescCompteDespesesBanc As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents TxtCompteDespesesBanc As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents TXTDescCompteICompres2 As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents TxtCompteICompres2 As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents pInfo As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A single ToolTip component serves many controls. Each control's text is attached with
    ''' SetToolTip, so one field covers every hint on the form.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pInfo2 As System.Windows.Forms.PictureBox
    Friend WithEvents bRevisarNumMajor As System.Windows.Forms.Button
    Friend WithEvents BTCompteICompres2 As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents bDeleteOperacions As System.Windows.Forms.Button

    Friend WithEvents btnSubstCCost As System.Windows.Forms.Button
    Friend WithEvents BTEliminarDadesTaula As System.Windows.Forms.Button
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents cbDigCC As System.Windows.Forms.ComboBox
    Friend WithEvents BTdeleteInc As System.Windows.Forms.Button
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtRutaBal As System.Windows.Forms.TextBox
    Friend WithEvents BTexamina2 As System.Windows.Forms.Button
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label

    ''' <summary>
    ''' con and rutines start as Nothing and stay that way until the form's code assigns them, so
    ''' any use before that raises a NullReferenceException.
    ''' </summary>
    Dim con As ClassesBd.UtilitatsBD
    Dim rutines As ClassesBd.RutinesUtilitaris
    ''' <summary>
    ''' DSDADES is the only data field created when the form is constructed. It is a separate
    ''' instance from the designer-assigned DatasetGral field, so rows filled into one do not appear
    ''' in the other.
    ''' </summary>
    Dim DSDADES As New DataSetGeneral.DatasetGral
    Dim DT As MySqlDataAdapter
    ''' <summary>
    ''' An open MySqlDataReader keeps its connection busy. Another command cannot run on the same
    ''' connection until lector is closed.
    ''' </summary>
    Dim lector As MySqlDataReader

    ''' <summary>
    ''' Integer fields default to 0 when not initialised. IdEmpresaDonada therefore starts with the
    ''' same value as the explicitly initialised idEmpresa.
    ''' </summary>
    Dim IdEmpresaDonada As Integer
    ''' <summary>
    ''' Starting from an empty string rather than Nothing lets comparisons and concatenations on
    ''' extensioImatge work before anything assigns it.
    ''' </summary>
    Dim extensioImatge As String = ""
    Dim idEmpresa As Integer = 0

    ''' <summary>
    ''' These flags keep their values across calls on the same form instance. ImgOko starts True
    ''' while BImgOko and CampError start False, so code that reads them must reset them itself if
    ''' it needs a fresh state.
    ''' </summary>
    Dim ImgOko As Boolean = True
    Dim BImgOko As Boolean = False
    Dim CampError As Boolean = False
    Dim AplLink As Integer = 0

    Dim DTP As MySqlDataAdapter
    ''' <summary>
    ''' A MySqlCommandBuilder generates INSERT, UPDATE and DELETE commands for the adapter it is
    ''' attached to, using that adapter's SELECT. It can only do so when the SELECT returns the
    ''' table's primary key or a unique column.
    ''' </summary>
    Dim CBP As MySqlCommandBuilder
    Dim desc As String = ""

    ''' <summary>
    ''' The two verifier objects are plain fields with no initialiser, so each remains Nothing until
    ''' the form's code creates it.
    ''' </summary>
    Dim VeriBD As VerificarBD.VerficadorBD
    Dim VeriBDM As VerificarBD.VerificarMajor

    ''' <summary>
    ''' valDigCC defaults to 0 until assigned.
    ''' </summary>
    Dim valDigCC As Integer

    ''' <summary>
    ''' The constructor calls InitializeComponent first. Any code that touches a control must come
    ''' after that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only when Dispose is called explicitly. On that path the container and
        ' every component registered in it are disposed. On the finalizer path disposing is False,
        ' and managed objects are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases. The base Form disposes its child controls and releases
        ' the window handle.
        MyBase.Dispose(disposing)
    End Sub
End Class
