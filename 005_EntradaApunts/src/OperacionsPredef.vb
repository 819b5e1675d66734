' Declares the designer half of a Windows Forms form: the controls it hosts and the private state
' that the form's logic keeps between events. Each control field uses WithEvents, so that methods
' of this class can attach to its events through Handles clauses. Data access runs through MySQL
' data adapters and command builders held as fields, and typed dataset instances back the
' data-bound controls. Dispose releases the designer's component container and then hands off to
' the base form.
Imports ClassesBd
Imports MySql.Data.MySqlClient
Imports System.Threading
Imports EntradaApunts.DsMajor
Imports ControlsNetHermes
Imports G2NETControls
Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinCalcManager

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class OperacionsPredef
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Nothing check covers a form whose container was never created. When disposing is
        ' False, the call comes from finalization, and other managed objects are left untouched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs on every path, so the form's own handle and base resources are
        ' released even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new instance to a WithEvents field detaches the Handles-bound handlers from the
    ''' old object and attaches them to the new one.
    ''' </summary>
    Friend WithEvents TBTOpesInca As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' DsMajorSp is also the type of the private DsExer field further down, so both hold separate
    ''' instances of the same typed dataset.
    ''' </summary>
    Friend WithEvents DsInca As EntradaApunts.DsMajorSp
    Friend WithEvents TBTPrimer As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBTAnterior As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBTSeguent As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBTUltim As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtSaldo As System.Windows.Forms.Button
    Friend WithEvents BTDiari As System.Windows.Forms.Button
    Friend WithEvents BTExtracte As System.Windows.Forms.Button
    Friend WithEvents BtPendents As System.Windows.Forms.Button
    Friend WithEvents TBTAdjuntarArxiu As System.Windows.Forms.ToolStripButton
    Friend WithEvents OFDFitxerAdj As System.Windows.Forms.OpenFileDialog
    Friend WithEvents LFitx As System.Windows.Forms.Label
    Friend WithEvents CbFitxAd As System.Windows.Forms.ComboBox
    Friend WithEvents DataMax As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' The grid's column fields follow below. ExerciciDataGridViewTextBoxColumn and the fields that
    ''' follow it through NomExercici have column types that do not always match their name suffix.
    ''' </summary>
    Friend WithEvents DGOpMes As System.Windows.Forms.DataGridView
    Friend WithEvents BtRefAjuda As System.Windows.Forms.ToolStripButton
    Friend WithEvents ExerciciDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmpresaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescembreDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AnyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TbTCalculadora As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents BtRelacio As System.Windows.Forms.Button
    ''' <summary>
    ''' TxtSqlCanvi comes from ControlsNetHermes rather than System.Windows.Forms, so its masking
    ''' and events follow that library.
    ''' </summary>
    Friend WithEvents TxtSqlCanvi As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents OperacioInca As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ApuntDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DatesDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClauDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ConcepteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CompteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescCompteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MonedaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IGIValor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DebitDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CreditDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VencimentDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EstatOperacioDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UsuariDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CanviDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CentreCostDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ConciliatDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImportDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The labels inside pBases come in three groups: no suffix, 2 and 3. Each value label is
    ''' paired with a Text caption label, and only the unsuffixed group also has the lNRT and
    ''' lNRTText pair.
    ''' </summary>
    Friend WithEvents pBases As System.Windows.Forms.Panel
    Friend WithEvents lImportIGI3 As System.Windows.Forms.Label
    Friend WithEvents lImportIGIText3 As System.Windows.Forms.Label
    Friend WithEvents lIGI3 As System.Windows.Forms.Label
    Friend WithEvents lIGIText3 As System.Windows.Forms.Label
    Friend WithEvents lBaseImponibleText3 As System.Windows.Forms.Label
    Friend WithEvents lBaseImponible3 As System.Windows.Forms.Label
    Friend WithEvents lImportIGI2 As System.Windows.Forms.Label
    Friend WithEvents lImportIGIText2 As System.Windows.Forms.Label
    Friend WithEvents lIGI2 As System.Windows.Forms.Label
    Friend WithEvents lIGIText2 As System.Windows.Forms.Label
    Friend WithEvents lBaseImponible2 As System.Windows.Forms.Label
    Friend WithEvents lBaseImponibleText2 As System.Windows.Forms.Label
    Friend WithEvents lImportIGI As System.Windows.Forms.Label
    Friend WithEvents lImportIGIText As System.Windows.Forms.Label
    Friend WithEvents lIGI As System.Windows.Forms.Label
    Friend WithEvents lIGIText As System.Windows.Forms.Label
    Friend WithEvents lBaseImponibleText As System.Windows.Forms.Label
    Friend WithEvents lNRTText As System.Windows.Forms.Label
    Friend WithEvents lNRT As System.Windows.Forms.Label
    Friend WithEvents lBaseImponible As System.Windows.Forms.Label
    Friend WithEvents Ano As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OperacioDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Twelve columns, from GenerDataGridViewTextBoxColumn through Desembre, are check box columns
    ''' even though most of their names end in TextBoxColumn. Their cells therefore hold
    ''' Boolean-style values, not text.
    ''' </summary>
    Friend WithEvents GenerDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents FebrerDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents MarcDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents AbrilDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents MaigDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents JunyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents JuliolDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents AgostDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents SetembreDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents OctubreDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents NovembreDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Desembre As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents IdEmpresaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NomExercici As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' The helper objects con and Rutines come from referenced assemblies and are Nothing until
    ''' assigned.
    ''' </summary>
    Private con As UtilitatsBD
    Private Rutines As RutinesUtilitaris
    ''' <summary>
    ''' A MySqlCommandBuilder generates insert, update and delete commands for the one adapter it is
    ''' attached to, and the adapter's select command must return a primary key. cb and cb2 are the
    ''' builders for dtAdapter-style adapters, and cbFitx is paired with DtFitx.
    ''' </summary>
    Private dtAdapter As MySql.Data.MySqlClient.MySqlDataAdapter
    Private cb As MySql.Data.MySqlClient.MySqlCommandBuilder
    Private cb2 As MySql.Data.MySqlClient.MySqlCommandBuilder
    ''' <summary>
    ''' DtDiv is declared without bounds. It stays Nothing until it is assigned or sized with ReDim,
    ''' and indexing it before then throws.
    ''' </summary>
    Private DtDiv() As MySql.Data.MySqlClient.MySqlDataAdapter
    Private DtConcepte As MySql.Data.MySqlClient.MySqlDataAdapter
    Private DtPlCompte As MySql.Data.MySqlClient.MySqlDataAdapter
    Private dt As MySql.Data.MySqlClient.MySqlDataAdapter
    Private DTM As MySql.Data.MySqlClient.MySqlDataAdapter
    ''' <summary>
    ''' The dataset and adapter fields form pairs: DsExer with dtExer, and dsFitx with DtFitx and
    ''' cbFitx. Each adapter fills and updates the tables of its partner dataset.
    ''' </summary>
    Private DsExer As DsMajorSp
    Private dtExer As MySql.Data.MySqlClient.MySqlDataAdapter
    Private dsFitx As DataSetGeneral.DatasetGral
    Private DtFitx As MySql.Data.MySqlClient.MySqlDataAdapter
    Private cbFitx As MySql.Data.MySqlClient.MySqlCommandBuilder
    Private AjudaCC As AjudaCentreCost
    Private Calculadora As DiariMajor.Calculadora
    ''' <summary>
    ''' The comma declarations give CB1 and CB3 the same type, and UltraMask and UltraMask2 the same
    ''' type. All four are Nothing until assigned.
    ''' </summary>
    Private CB1, CB3 As Infragistics.Win.UltraWinEditors.EditorButton
    Private UltraMask, UltraMask2 As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit

    ''' <summary>
    ''' These counters start at zero each time a form instance is created.
    ''' </summary>
    Private ContOperacio As Integer
    Private ContApunt As Integer
    ''' <summary>
    ''' The totals are Double, so sums carry binary rounding. For example, 0.1 + 0.2 yields
    ''' 0.30000000000000004, so two totals built from the same amounts in a different order may not
    ''' compare exactly equal.
    ''' </summary>
    Private TotalSumary As Double
    Private TotalSumaryOk As Double
    Private TotalDebitSumary As Double
    Private TotalCreditSumary As Double
    ''' <summary>
    ''' Boolean fields start as False.
    ''' </summary>
    Private FlagDebit As Boolean
    Private FlagCredit As Boolean
    Private ClauAntiga As String
    Private CCostDefecte As String
    Private CCVisible As Boolean
    Private Fcus As Boolean
    Private val As Double
    Private ConCadena As String
    Private ConCompte As String
    Private SaveOk As Boolean
    Private ConceptFree As String
    ''' <summary>
    ''' VB is case-insensitive, so inside this class the name err resolves to this Boolean field
    ''' rather than to the Err object of Microsoft.VisualBasic. Reaching Err.Number here requires
    ''' the qualified name Microsoft.VisualBasic.Err.
    ''' </summary>
    Private err As Boolean   'indica si hi ha hagut un error
    Private IdEmpresa As Integer
    ''' <summary>
    ''' Until assigned, IniExercici and FiExercici both hold Date.MinValue, so any range test
    ''' against them passes only for that value.
    ''' </summary>
    Private IniExercici As Date
    Private FiExercici As Date
    ''' <summary>
    ''' ObjArgs is typed As Object, so member calls on it are late-bound and fail only at run time
    ''' if the member is absent.
    ''' </summary>
    Private ObjArgs As Object
    ''' <summary>
    ''' In VB, Date and DateTime are the same type, so FechaTemp and FechaTemp2 compare and assign
    ''' directly with IniExercici and FiExercici.
    ''' </summary>
    Private FechaTemp As DateTime
    Private FechaTemp2 As DateTime

    Private FlagBorrarL As Boolean
    Private FlagEliminarLSiNo As Boolean
    Private proposantImport As Boolean

    ''' <summary>
    ''' A Char field defaults to the null character, Chr(0), until it is assigned.
    ''' </summary>
    Private charAjuda As Char
End Class
