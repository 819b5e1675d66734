' Declares the PlaComptes form's controls and the working state its methods share, and releases
' its component container on disposal. The controls are held WithEvents so Handles clauses can
' attach event handlers to them. The other fields hold database helpers, MySQL readers and an
' adapter, plus counters and flags that persist between calls.
Imports MySql.Data.MySqlClient
Imports ClassesBd.UtilitatsBD
Imports ClassesBd.RutinesUtilitaris

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PlaComptes
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container may be Nothing, so it is checked first; disposing is False on
        ' finalizer calls, when managed objects must not be released.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base disposal runs in every case, after the container, so the form's own resources
        ' are also freed.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cbPaís As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents BTGuardar As System.Windows.Forms.Button
    Friend WithEvents lNRT As System.Windows.Forms.Label
    Friend WithEvents txtIBAN As ControlsNetHermes.G2MaskedTextBox
    Friend WithEvents chkSplitIBAN As System.Windows.Forms.CheckBox
    Friend WithEvents txtSwift As System.Windows.Forms.TextBox
    Friend WithEvents btnMiniGuardar As System.Windows.Forms.Button
    ''' <summary>
    ''' Compte is a tree column, so grid rows can nest as parent and child nodes.
    ''' </summary>
    Friend WithEvents Compte As AdvancedDataGridView.TreeGridColumn
    Friend WithEvents Descripcio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Estat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NRT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Mon As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pagament As System.Windows.Forms.DataGridViewTextBoxColumn

    '-----------Cadena d'enllaç a la bd -----------------
    Dim con As ClassesBd.UtilitatsBD
    Dim Rutines As ClassesBd.RutinesUtilitaris
    Dim lector As MySql.Data.MySqlClient.MySqlDataReader
    Dim lector2 As MySql.Data.MySqlClient.MySqlDataReader
    Dim dt As MySql.Data.MySqlClient.MySqlDataAdapter

    '---<Utilitzen per controlar que els comptes tinguin 8 digits>------
    Dim cont As Integer        'Compte quantes vegades ha afegit zeros al compte
    Dim idEmpresa As Integer
    ''' <summary>
    ''' These flags are fields rather than locals, so their values persist from one event handler
    ''' call to the next.
    ''' </summary>
    Dim txtCanviant As Boolean
    Dim nodeFill As Integer

    Dim NodoTemporal As AdvancedDataGridView.TreeGridNode
    Dim saveing As Boolean
End Class
