' Declares the Windows Forms window as a designer-generated partial class, holding its disposal
' logic and field declarations. The fields are its check boxes, radio button, buttons and toolbar
' button, plus MySQL data adapters, database utility objects and Double running totals that the
' rest of the class works with.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Extractes
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose call, not from the finalizer, and
        ' the check skips the case where none were added.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths, so the base form still frees its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the partial class bind to these controls'
    ''' events.
    ''' </summary>
    Friend WithEvents CBSalt As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents RbConciliat As System.Windows.Forms.RadioButton
    Friend WithEvents TBTCalculadora As System.Windows.Forms.ToolStripButton
    Friend WithEvents CBComptApunts As System.Windows.Forms.CheckBox
    Friend WithEvents BTConciliar As System.Windows.Forms.Button
    Friend WithEvents btnVisJalmera As System.Windows.Forms.Button
    Friend WithEvents cbMovDates As System.Windows.Forms.CheckBox
    Friend WithEvents btnImpJalmera As System.Windows.Forms.Button
    Friend WithEvents btnExpJalmera As System.Windows.Forms.Button
    Friend WithEvents btnModJalmera As System.Windows.Forms.Button
    Friend WithEvents cbSenseSdoAnt As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cbMesActual As System.Windows.Forms.CheckBox
    Friend WithEvents cbDesdInici As System.Windows.Forms.CheckBox
    Friend WithEvents cbAnyAnterior As System.Windows.Forms.CheckBox

    Private con As ClassesBd.UtilitatsBD
    Private Rutines As ClassesBd.RutinesUtilitaris
    Dim dt As MySql.Data.MySqlClient.MySqlDataAdapter
    Dim DTemp As MySql.Data.MySqlClient.MySqlDataAdapter
    Dim totalAcumulat As Double
    Dim TotalDebit As Double
    Dim TotalCredit As Double
    Dim Compte As Integer
    'Pel filtre de comptes extesos al 9
    Dim EASql, EASqlSaldo As ControlsNetHermes.G2MaskedTextBox
    Dim Calculadora As Calculadora

    'finestra espera
End Class
