' Declares the designer-managed half of a Windows Forms window: the input and total text boxes, a
' date picker, a context menu item, a masked concept field and the column objects of a data grid.
' It also declares the fields that other code in the class shares, namely MySQL data adapters, a
' command builder, selection counters and a type flag. Two events let other objects react when the
' form reports a completed cobrament or pagament.
Imports ClassesBd
Imports ClassesBd.RutinesUtilitaris
Imports ClassesBd.UtilitatsBD


Imports MySql.Data.MySqlClient
Imports ControlsNetHermes
Imports GlobalVars.Constants
Imports GlobalVars.Variables
Imports GlobalVars.ListConstants

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPagCobr
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees the base form still releases its handle even if disposing the
        ' component container throws.
        Try
            ' Components are released only on an explicit Dispose(True), not from finalization,
            ' and the container may be Nothing when the designer added no components.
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
    ''' WithEvents lets Handles clauses elsewhere in this partial class bind to these controls'
    ''' events.
    ''' </summary>
    Friend WithEvents txtCreditIGIBanc As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditDespeses As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditBanc As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditVenciments As System.Windows.Forms.TextBox
    Friend WithEvents txtDespeses As System.Windows.Forms.TextBox
    Friend WithEvents pTotals2 As System.Windows.Forms.Panel
    Friend WithEvents tImportTotal As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalLabel As System.Windows.Forms.TextBox
    Friend WithEvents DtData As System.Windows.Forms.DateTimePicker
    Friend WithEvents lDataOper As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ElimnarVenvimentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lConcepte As System.Windows.Forms.Label
    Friend WithEvents txtConcepte As ControlsNetHermes.G2MaskedTextBox
    ''' <summary>
    ''' Column objects held as fields so code can address grid cells by column rather than by index.
    ''' </summary>
    Friend WithEvents Data As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Operacio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Compte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescCompte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Concepte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Import As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Seleccio As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Apunt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Debit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Credit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Xec As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Clau As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Divisa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdEmpresa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NomExercici As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FormaPagament As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumXec As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn

    Private con As UtilitatsBD
    Private dt As MySqlDataAdapter
    Private dt2 As MySqlDataAdapter
    ''' <summary>
    ''' A MySqlCommandBuilder generates insert, update and delete commands for the adapter it is
    ''' attached to, so that adapter's select must return a key column.
    ''' </summary>
    Private cb As MySqlCommandBuilder
    Private Rutina As RutinesUtilitaris
    ''' <summary>
    ''' These start at 0 and False and keep their values across calls, so whatever changes them must
    ''' also reset them.
    ''' </summary>
    Private numVencimentsSeleccionats As Integer
    Private seleccionantTots As Boolean
    Private kConcepte As String

    Private tipus As eTipus
    ''' <summary>
    ''' Handlers must match these delegate types' signatures to subscribe.
    ''' </summary>
    Public Event onCobramentFet As onCobramentFetEventHandler
    Public Event onPagamentFet As onPagamentFetEventHandler

End Class
