<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EntradaDades
    Inherits System.Windows.Forms.Form

    'Form invalida a Dispose per netejar la llista de components.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerit per al Disseñador de Windows Forms
    Private components As System.ComponentModel.IContainer


#Region "DeclaracionVariables"
    Friend WithEvents DsMajorEdit As EntradaApunts.DsMajor
    Friend WithEvents TBEines As System.Windows.Forms.ToolStrip
    Friend WithEvents TBTNou As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBTGuardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBTBorrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TBTDesfer As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBTImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents GBDivises As System.Windows.Forms.GroupBox
    Friend WithEvents LDivB As System.Windows.Forms.Label
    Friend WithEvents LdivA As System.Windows.Forms.Label
    Friend WithEvents CbDivisa As System.Windows.Forms.ComboBox
    Friend WithEvents Ldivisa As System.Windows.Forms.Label
    Friend WithEvents CBDivB As System.Windows.Forms.ComboBox
    Friend WithEvents Lcanvis As System.Windows.Forms.Label
    Friend WithEvents GB1 As System.Windows.Forms.GroupBox
    Friend WithEvents Lop As System.Windows.Forms.Label
    Friend WithEvents txtExercici As System.Windows.Forms.TextBox
    Friend WithEvents LUsr As System.Windows.Forms.Label
    Friend WithEvents LExercici As System.Windows.Forms.Label
    Friend WithEvents LEstat As System.Windows.Forms.Label
    Friend WithEvents txtUsr As System.Windows.Forms.TextBox
    Friend WithEvents DtFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents Ldata As System.Windows.Forms.Label
    Friend WithEvents TxtSaldoCredit As System.Windows.Forms.TextBox
    Friend WithEvents TxtSumCredit As System.Windows.Forms.TextBox
    Friend WithEvents TxtSumDebit As System.Windows.Forms.TextBox
    Friend WithEvents txtSaldo As System.Windows.Forms.TextBox
    Friend WithEvents DsDivA As EntradaApunts.DsMajor
    Friend WithEvents DsConceptes As EntradaApunts.DsMajor
    Friend WithEvents DsPlaCompte As EntradaApunts.DsMajor
    Friend WithEvents TBTDiari As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBTExtractes As System.Windows.Forms.ToolStripButton
    Friend WithEvents TxtEstat As System.Windows.Forms.ComboBox
    Friend WithEvents TxtValor As G2NETControls.G2TextBox
    Friend WithEvents TxtValorB As G2NETControls.G2TextBox
    Friend WithEvents TxtOp As G2NETControls.G2TextBox
    Friend WithEvents TimerStopEvents As System.Windows.Forms.Timer
    Friend WithEvents TbtVisualSaldos As System.Windows.Forms.ToolStripButton
    Friend WithEvents DGVisor As System.Windows.Forms.DataGridView

    Friend WithEvents TBTOpesInca As System.Windows.Forms.ToolStripButton
    Friend WithEvents DsInca As EntradaApunts.DsMajorSp
    Friend WithEvents CalcManager As Infragistics.Win.UltraWinCalcManager.UltraCalcManager

    Friend WithEvents ExerciciDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmpresaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TBTVisualitzar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TBTExportar As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtExportar As System.Windows.Forms.Button
    Friend WithEvents BtImprimir As System.Windows.Forms.Button
    Friend WithEvents BtVisualitzar As System.Windows.Forms.Button
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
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
    Friend WithEvents tRefAjuda As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtBorrarFitxerAdjunt As System.Windows.Forms.Button
    Friend WithEvents TBTCalculadora As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents TXTSQLCanvi As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents BTTornaGraella As System.Windows.Forms.Button
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TXTSQLCanviSaldo As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents lblSdoAnt2 As System.Windows.Forms.Label
    Friend WithEvents lblSdoAnt1 As System.Windows.Forms.Label
    Friend WithEvents TBTDuplicar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDuplicar As System.Windows.Forms.Button
    Friend WithEvents bPagaments As System.Windows.Forms.Button
    Friend WithEvents bCobraments As System.Windows.Forms.Button
    Friend WithEvents OperacioInca As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ApuntDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Dates As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClauDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ConcepteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CompteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescCompteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CentreCostDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MonedaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BaseImponible As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IGIValor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DebitDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CreditDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VencimentDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EstatOperacioDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UsuariDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CanviDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImportDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContConciDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ConciliatDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Saldo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lSaldo As System.Windows.Forms.Label
    Friend WithEvents pBases As System.Windows.Forms.Panel
    Friend WithEvents DGVEditable As Infragistics.Win.UltraWinGrid.UltraGrid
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
#End Region

#Region "Variables"
    Private lector As MySql.Data.MySqlClient.MySqlDataReader
    Private con As ClassesBd.UtilitatsBD
    Private Rutines As ClassesBd.RutinesUtilitaris
    Private dtAdapter As MySql.Data.MySqlClient.MySqlDataAdapter 'Definim un adaptador de dades
    Private DTempIni As MySql.Data.MySqlClient.MySqlDataAdapter 'per als saldosIniciInstert per treure el valor al insertar el tercer apunt del asiento
    Private cb As MySql.Data.MySqlClient.MySqlCommandBuilder
    Private cb2 As MySql.Data.MySqlClient.MySqlCommandBuilder
    Private DtDiv() As MySql.Data.MySqlClient.MySqlDataAdapter
    Private DtConcepte As MySql.Data.MySqlClient.MySqlDataAdapter
    Private DtPlCompte As MySql.Data.MySqlClient.MySqlDataAdapter
    Private dt As MySql.Data.MySqlClient.MySqlDataAdapter
    Private DTM As MySql.Data.MySqlClient.MySqlDataAdapter

    'Loguin amb una sola empresa, general per tota Hermes
    Private DsExer As DsMajorSp
    Private dtExer As MySql.Data.MySqlClient.MySqlDataAdapter
    'Dataset i adaptador per a la base de dades per als arxius adjunts
    Private dsFitx As DataSetGeneral.DatasetGral
    Private DtFitx As MySql.Data.MySqlClient.MySqlDataAdapter
    Private cbFitx As MySql.Data.MySqlClient.MySqlCommandBuilder
    Private dsAllFitx As DataSetGeneral.DatasetGral 'Dataset on guardarem totes les dades d'una operació
    Private DtAllFitx As MySql.Data.MySqlClient.MySqlDataAdapter
    Dim refernciaOperVenci As Integer
    Private charAjuda As Char
    Private AjudPlC As AjudaCompte
    Private plcompte As Fitxers.PlaComptes
    Private AjudaCon As AjudaConceptes
    Private AjudaCC As AjudaCentreCost
    Private GestVenciment As Venciment
    Private Calculadora As DiariMajor.Calculadora
    Private Duplicacio As DuplicarOpers
    Private CB1 As Infragistics.Win.UltraWinEditors.EditorButton
    Private CB3 As Infragistics.Win.UltraWinEditors.EditorButton
    Private UltraMask As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Private UltraMask2 As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Private ContOperacioTemp As Integer
    Private ContOperacio As Integer
    Private ContApunt As Integer

    Private TotalSumary As Decimal
    Private TotalDebitSumary As Decimal
    Private TotalCreditSumary As Decimal
    Private CCostDefecte As String
    Private CCVisible As Boolean
    Private Fcus As Boolean

    Private val As Double
    Private ConCadena As String
    Private ConCompte As String
    Private ConceptFree As String
    Private IniExercici As Date
    Private FiExercici As Date
    Private FechaTemp As Date

    Private flagTanca As Boolean
    'Treure Grid
    Private FlagBorrarL As Boolean
    Private FlagEliminarLSiNo As Boolean
    Private posEsborrarGraella As Integer
    'Variable per controlar les indicacions visuals de les dades
    Private dtDesp As Boolean
    Private NouActua As Boolean

    'Variable per saber quan estem en diari general o diari pendent de contabilitzar
    Private FlagDiariG As Boolean
    'Gestió de multidivisa amb F5
    Private FlagOpMultiDiv As Boolean
    'Variable per guardar el valor que te el saldo al entrar a la finestra de visualitzar diários
    Private saldoAnteriorLlistats As Double
#End Region

    Private WithEvents fPagaments As frmPagCobr
    Private WithEvents fCobraments As frmPagCobr


    '-- Proposar Import
    Private proposantImport As Boolean

End Class
