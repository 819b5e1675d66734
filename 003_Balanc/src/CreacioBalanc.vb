' Declares the controls and working fields of a Windows Forms form, and releases its designer
' component container when the form is disposed. Controls are declared WithEvents so event
' handlers can bind to them through Handles clauses. The MySQL adapters, the command builder and
' the integer fields are working state that the class's methods share.
Imports ClassesBd
Imports ControlsNetHermes.ClassColorsProperties
Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CreacioBalanc
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposing is true only for an explicit Dispose call, not for finalization, and
        ' components stays Nothing when the designer added no components, so both checks guard
        ' this cleanup.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's own resources are released even when
        ' there is no component container.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TxtCadena As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents DataSetGral As DataSetGeneral.DatasetGral
    ''' <summary>
    ''' Declared as a ListBox, although its prefix matches the ComboBox field below.
    ''' </summary>
    Friend WithEvents CbBalanc As System.Windows.Forms.ListBox
    Friend WithEvents BTRefAjuda As System.Windows.Forms.ToolStripButton
    Friend WithEvents LCCost As System.Windows.Forms.Label
    Friend WithEvents CbCentreCost As System.Windows.Forms.ComboBox
    Friend WithEvents TXTCodiCCost As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents CBXSaltPagina As System.Windows.Forms.CheckBox
    Friend WithEvents RBEspecial As System.Windows.Forms.RadioButton
    Friend WithEvents RBComparatiu As System.Windows.Forms.RadioButton
    Friend WithEvents RBPressupost As System.Windows.Forms.RadioButton
    Friend WithEvents PrintDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents RB9 As System.Windows.Forms.RadioButton
    Friend WithEvents RBCentreCost As System.Windows.Forms.RadioButton
    Friend WithEvents RB10 As System.Windows.Forms.RadioButton
    Friend WithEvents RB11 As System.Windows.Forms.RadioButton
    Friend WithEvents NumericUpDownCC As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents RB_805a4 As System.Windows.Forms.RadioButton
    Friend WithEvents RB_805a2 As System.Windows.Forms.RadioButton
    Friend WithEvents RB_805a1 As System.Windows.Forms.RadioButton
    Friend WithEvents RB_805b2 As System.Windows.Forms.RadioButton
    Friend WithEvents RB_805b1 As System.Windows.Forms.RadioButton
    Friend WithEvents RdCumSalOb As System.Windows.Forms.RadioButton

    'Diverses variables de treball: connexió a la Base de Dades, DataAdaptadors, 
    'etc........
    Private con As UtilitatsBD, Rutina As RutinesUtilitaris

    ''' <summary>
    ''' All three adapters come from one declaration and stay Nothing until assigned.
    ''' </summary>
    Private dt, DTB, DTM As MySqlDataAdapter


    ''' <summary>
    ''' A MySqlCommandBuilder derives insert, update and delete commands from the select command of
    ''' the adapter it is attached to.
    ''' </summary>
    Private cb As MySqlCommandBuilder

    'Variable que gestiona la empresa variable De tipus sql

    Private tipus1, Tipus2, Tipus3, Tipus4, tipus5, IdEmpresa As Integer

End Class
