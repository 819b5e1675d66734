' Declares the Amortitzacions Windows Forms form as a partial class. It holds the child controls
' as WithEvents fields and the form's working state as private fields, including MySQL data
' adapters, a command builder and Infragistics editor objects. The constructor builds the controls
' through InitializeComponent, so every control field is Nothing until that call returns. Dispose
' releases the shared components container and then hands off to the base Form.
Imports G2NETControls
Imports DataSetGeneral
Imports MySql.Data.MySqlClient
Imports AjudesPetites
Imports ClassesBd
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Amortitzacions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Field initializers such as those for CB1 and CB3 run before this constructor body, so those
    ''' two objects already exist when InitializeComponent starts. Any code that touches the control
    ''' fields must run after InitializeComponent returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Form's Dispose still runs even if disposing the
        ' components container throws.
        Try
            ' The components container is only released on the explicit disposal path, where
            ' disposing is True. The field may also be Nothing when no designer component needed a
            ' container, and this check allows for that.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls. Reassigning one of these fields
    ''' detaches the handlers from the old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CalcManager As Infragistics.Win.UltraWinCalcManager.UltraCalcManager
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TBTPrimer As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBTAnterior As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBTSeguent As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBTUltim As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TxtValorCompra As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents DataCompra As System.Windows.Forms.DateTimePicker
    Friend WithEvents BTAjudaCompte As System.Windows.Forms.Button
    Friend WithEvents TBTCalculadora As System.Windows.Forms.ToolStripButton
    Friend WithEvents ImportAmoritzatDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataIniDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataFiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImportIniDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumMesosDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImportAmortitzat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MesosAmortitzatsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImportPendentDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MesosPendentsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtImprimir As System.Windows.Forms.Button
    Friend WithEvents BtExportar As System.Windows.Forms.Button
    Friend WithEvents BTVisualitzar As System.Windows.Forms.Button
    Friend WithEvents BTSituacioAmortitzacio As System.Windows.Forms.Button
    ''' <summary>
    ''' The PrintDialog field is declared WithEvents like the visible controls, so handlers can be
    ''' bound to it with Handles clauses.
    ''' </summary>
    Friend WithEvents PrintDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents BtAjudaCompteIm As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TXTDescCompteIm As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents TxtCompteIm As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents cbxParada As System.Windows.Forms.CheckBox

    Friend WithEvents AnoGrid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumAmortitzacioGrid As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' These twelve month columns are DataGridViewCheckBoxColumn despite the TextBoxColumn suffix
    ''' in their names, so their cells hold check states rather than free text.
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
    Friend WithEvents DesembreDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents IdEmpresaGrid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NomExerciciGrid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tbComentari As System.Windows.Forms.TextBox

#Region "declaracio de variables"
    ''' <summary>
    ''' Fields declared with Dim at class level are Private to the form, so only code inside
    ''' Amortitzacions can read or change them.
    ''' </summary>
    Dim con As UtilitatsBD
    Dim Rutina As RutinesUtilitaris
    Dim DTAmo As MySqlDataAdapter
    Dim CBAmo As MySqlCommandBuilder
    Dim DTDades As MySqlDataAdapter
    Dim DTempIni As MySqlDataAdapter
    Dim DTM As MySqlDataAdapter
    Dim idEmpresa As Integer = 0
    Dim NomExercici As String = ""
    Dim contOperacio As Integer = 0
    Dim contApunt As Integer = 0
    Dim Estat As String = "Esborrany"
    Dim ClauAntiga As String = ""
    Dim conCadena As String = ""
    Dim conCompte As String = ""
    Dim ConceptFree As String = ""
    Dim SaveOk As Boolean = False
    Dim CCVisible As Boolean = False
    ''' <summary>
    ''' FlagDebit and FlagCredit share one Dim and have no initializer, so both start False.
    ''' </summary>
    Dim FlagDebit, FlagCredit As Boolean
    Dim err As Boolean = False
    Dim Fcus As Boolean = True
    ''' <summary>
    ''' Assigning Nothing to a Decimal yields the type's default value. As a result, val and the
    ''' four summary totals all start at 0, the same as QuotaM's explicit 0.
    ''' </summary>
    Dim val As Decimal = Nothing
    Dim TotalSumary As Decimal = Nothing
    Dim TotalSumaryOk As Decimal = Nothing
    Dim TotalDebitSumary As Decimal = Nothing
    Dim TotalCreditSumary As Decimal = Nothing
    ''' <summary>
    ''' CB1 and CB3 are created by their New initializers when the form is constructed. UltraMask,
    ''' UltraMask2, AjudaCC and Calculadora have no initializer and stay Nothing until something
    ''' assigns them.
    ''' </summary>
    Dim CB1 As New Infragistics.Win.UltraWinEditors.EditorButton
    Dim CB3 As New Infragistics.Win.UltraWinEditors.EditorButton
    Dim UltraMask As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Dim UltraMask2 As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Dim AjudaCC As AjudaCentreCost
    ''' <summary>
    ''' FechaTemp and FechaTemp2 share one declaration and start at DateTime's default value.
    ''' ObjArgs is typed Object, so it can hold a value of any type.
    ''' </summary>
    Dim FechaTemp, FechaTemp2 As DateTime
    Dim ObjArgs As Object
    ''' <summary>
    ''' flagSortir and flagSortir2 both start True, unlike the other Boolean flags here, which start
    ''' False.
    ''' </summary>
    Dim flagSortir As Boolean = True
    Dim flagSortir2 As Boolean = True
    Dim descriptiu As String = ""
    Dim QuotaM As Decimal = 0
    Dim EstatComptes As Integer = 0
    Dim Calculadora As Calculadora
#End Region

End Class
