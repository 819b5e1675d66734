' Holds the declaration half of the ExecucioBalanc Windows Forms window: its disposal logic, one
' field per control and component, and a set of private working fields. The control fields are
' declared WithEvents, so event handlers elsewhere in the class can attach to them with Handles
' clauses. The working fields pair MySQL adapters and a command builder with SQL text, company and
' type integers, and date bounds. Because the class is Partial, these fields are shared by every
' part of ExecucioBalanc. The Imports of ClassesBd.RutinesUtilitaris and ClassesBd.UtilitatsBD let
' their shared members be called without qualification.
Imports System.data.odbc
Imports MySql.Data.MySqlClient
Imports ClassesBd.RutinesUtilitaris
Imports ClassesBd.UtilitatsBD
Imports DataSetGeneral


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ExecucioBalanc
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose (disposing True), not from the
        ' finalizer. It can be Nothing when no component needing a container was ever added, so
        ' the IsNot check must come first.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths, so the base Form still releases its window handle and child controls
        ' even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' This typed dataset is separate from DatasetGral further down, which has a different type
    ''' from another namespace, so the two must not be swapped.
    ''' </summary>
    Friend WithEvents DsGral As DsGeneral
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TbtNou As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBTVisualitzar As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBTImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBTExportar As System.Windows.Forms.ToolStripButton
    Friend WithEvents GBComptes As System.Windows.Forms.GroupBox
    Friend WithEvents BTAjuda2 As System.Windows.Forms.Button
    Friend WithEvents BtAjuda1 As System.Windows.Forms.Button
    Friend WithEvents TxtDescComp2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDescComp1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' The title, footer and name boxes use the custom masked control rather than a plain TextBox,
    ''' unlike TxtDescComp1 and TxtDescComp2 above.
    ''' </summary>
    Friend WithEvents TxtTitol As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents TxtPeu As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents txtNom As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents BtExportar As System.Windows.Forms.Button
    Friend WithEvents BtImprimir As System.Windows.Forms.Button
    Friend WithEvents BtVisualitzar As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Which of these radio buttons exclude each other depends on the container each one is placed
    ''' in, not on the order they are declared here.
    ''' </summary>
    Friend WithEvents RdCumSal As System.Windows.Forms.RadioButton
    Friend WithEvents RdAmbdos As System.Windows.Forms.RadioButton
    Friend WithEvents RdConsolidat As System.Windows.Forms.RadioButton
    Friend WithEvents RdDiv As System.Windows.Forms.RadioButton
    Friend WithEvents RdTots As System.Windows.Forms.RadioButton
    Friend WithEvents RdSal As System.Windows.Forms.RadioButton
    Friend WithEvents RdMov As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents RDAlfabetic As System.Windows.Forms.RadioButton
    Friend WithEvents RdNumeric As System.Windows.Forms.RadioButton
    Friend WithEvents RdNomesSal As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents BTGuardar As System.Windows.Forms.Button
    Friend WithEvents txtMascara As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents txtDesignacio As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents TxtConcepte As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents BtAjudaBalanc As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TBTGuardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents TbtBorrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LBLIdEmpresa As System.Windows.Forms.Label
    Friend WithEvents CBBalancEncadenat As System.Windows.Forms.ComboBox
    Friend WithEvents TxtCadena As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents CBBalanc As System.Windows.Forms.ComboBox
    Friend WithEvents DatasetGral As DataSetGeneral.DatasetGral
    Friend WithEvents BRREfAjuda As System.Windows.Forms.ToolStripButton
    Friend WithEvents LCCost As System.Windows.Forms.Label
    Friend WithEvents CbCentreCost As System.Windows.Forms.ComboBox
    Friend WithEvents TXTCodiCCost As System.Windows.Forms.TextBox
    Friend WithEvents DataMax As System.Windows.Forms.DateTimePicker
    Friend WithEvents DataMin As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents CBXSaltPagina As System.Windows.Forms.CheckBox
    Friend WithEvents RBEspecial As System.Windows.Forms.RadioButton
    Friend WithEvents RBComparatiu As System.Windows.Forms.RadioButton
    Friend WithEvents RBPressupost As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The field has the same name as its type, so inside this class PrintDialog means the field,
    ''' and the type has to be written fully qualified.
    ''' </summary>
    Friend WithEvents PrintDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents RB9 As System.Windows.Forms.RadioButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents RBCentreCost As System.Windows.Forms.RadioButton
    Friend WithEvents cbSenseObertura As System.Windows.Forms.CheckBox
    Friend WithEvents RB10 As System.Windows.Forms.RadioButton
    Friend WithEvents pWait As System.Windows.Forms.Panel
    Friend WithEvents lEspera As System.Windows.Forms.Label
    Friend WithEvents ImgRellotge As System.Windows.Forms.PictureBox
    Friend WithEvents saveDlg As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' VB is case-insensitive, so the field DsExportExcel and its type dsExportExcel are the same
    ''' identifier, and the bare name resolves to the field inside the class.
    ''' </summary>
    Friend WithEvents DsExportExcel As dsExportExcel
    Friend WithEvents chkNivellSuperior As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal, so using the level as an Integer needs an explicit
    ''' conversion.
    ''' </summary>
    Friend WithEvents nudNivell As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents RB11 As System.Windows.Forms.RadioButton
    Friend WithEvents NumericUpDownCC As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents RB_805a4 As System.Windows.Forms.RadioButton
    Friend WithEvents RB_805a2 As System.Windows.Forms.RadioButton
    Friend WithEvents RB_805a1 As System.Windows.Forms.RadioButton
    Friend WithEvents RB_805b2 As System.Windows.Forms.RadioButton
    Friend WithEvents RB_805b1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents BtGenerarXML As System.Windows.Forms.Button
    Friend WithEvents RdCumSalOb As System.Windows.Forms.RadioButton
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TxtCompteMin As System.Windows.Forms.TextBox
    Friend WithEvents TxtCompteMax As System.Windows.Forms.TextBox

    'Declarem les noves variables
    Dim ap, llibre, full As Object

    Dim errorsMsg As String
    ''' <summary>
    ''' A class-level Dim is Private, so con, Rutina and the fields after them are visible only
    ''' within ExecucioBalanc.
    ''' </summary>
    Dim con As ClassesBd.UtilitatsBD
    Dim Rutina As ClassesBd.RutinesUtilitaris
    ''' <summary>
    ''' There are three independent adapters, so each one's Fill and Update act only on the table
    ''' its own SelectCommand targets.
    ''' </summary>
    Dim dt As MySqlDataAdapter
    Dim DTB As MySqlDataAdapter
    Dim DTM As MySqlDataAdapter
    ''' <summary>
    ''' A MySqlCommandBuilder derives insert, update and delete commands from a single adapter's
    ''' SELECT, and it needs that query to return a primary key or unique column.
    ''' </summary>
    Dim cb As MySqlCommandBuilder
    Dim txtSql As String
    Dim SubTxtSql As String
    ''' <summary>
    ''' The value is held as text rather than a Date, so it keeps whatever format it was written in.
    ''' </summary>
    Dim dataExerciciActual As String
    ''' <summary>
    ''' In VB.NET the As clause covers the whole list, so all four variables are Integer and start
    ''' at 0.
    ''' </summary>
    Dim Tipus2, Tipus3, Tipus4, IdEmpresa As Integer
    Dim BEncadenat As String
    ''' <summary>
    ''' Both variables are Date and default to DateTime.MinValue until they are assigned.
    ''' </summary>
    Dim DTIniSub, DTFiSub As Date
    Dim compteTipus As String
    Dim mascaTip As String

    ''' <summary>
    ''' A String rather than a Boolean, so the code reading it must compare it against literal text.
    ''' </summary>
    Dim mostrarAnyAnt As String

End Class
