' Declares the form's controls, its grid columns and the database, dataset and calculator fields
' its other code uses, then builds the controls in the constructor and releases them on disposal.
' The constructor must run InitializeComponent before any of these controls is used.
Imports ClassesBd
Imports System.Runtime.InteropServices
Imports DiariMajor.Ajudes

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PunteigBancari
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods handle these controls' events with Handles clauses.
    ''' </summary>
    Friend WithEvents btBancs As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RBSeguimentFitxer As System.Windows.Forms.RadioButton
    Friend WithEvents RBNouFitxer As System.Windows.Forms.RadioButton
    Friend WithEvents opCompte As System.Windows.Forms.RadioButton
    Friend WithEvents opBanc As System.Windows.Forms.RadioButton
    Friend WithEvents chOpÚnica As System.Windows.Forms.CheckBox
    Friend WithEvents PRellotge As System.Windows.Forms.PictureBox
    Friend WithEvents VRId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sel As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ComptePont As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ajuda As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents VRDiferencies As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VRDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VRCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Origen As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' These helpers are not created here, so they stay Nothing until assigned.
    ''' </summary>
    Private con As ClassesBd.UtilitatsBD
    Private Rutines As ClassesBd.RutinesUtilitaris
    Dim dt As MySql.Data.MySqlClient.MySqlDataAdapter
    ''' <summary>
    ''' DsTemp is created with the form, unlike the adapter, which starts as Nothing.
    ''' </summary>
    Dim DsTemp As New DsDades
    Private Calculadora As Calculadora
    ''' <summary>
    ''' senseComptePont starts False, and both account strings start as Nothing.
    ''' </summary>
    Dim senseComptePont As Boolean
    Dim compteOriginal As String
    Dim compteEdit As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call, and only when the
        ' container exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call always runs, so the form's own resources are freed even with no
        ' components.
        MyBase.Dispose(disposing)
    End Sub
End Class
