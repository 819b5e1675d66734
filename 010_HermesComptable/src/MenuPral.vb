' Holds the designer-side part of the main menu form: the controls it shows, the fields used for
' database reads, form loading through an assembly and version tracking, and the Dispose override.
' The controls are declared WithEvents so that Handles clauses in the class can bind to their
' events. Dispose releases the designer's component container before the base form cleans up.
Imports ClassesBd.UtilitatsBD
Imports ClassesBd.RutinesUtilitaris
Imports MySql.Data.MySqlClient
Imports System.Threading
Imports System.Reflection
Imports DataSetGeneral
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Windows.Forms
Imports GlobalVars.UsrVS
Imports GlobalVars.ExerciciMenu
Imports GlobalVars.CommandLine
Imports System.Resources
Imports ValidacioUsrTasques
Imports AjudaRef
Imports PremiumVsStandard
Imports System.Type
Imports System.Convert
Imports System.Runtime.InteropServices
Imports Importacio
Imports GlobalVars
Imports Log


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MenuPral
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets other code in the same assembly reach these controls directly, while WithEvents
    ''' rebinds any Handles subscriptions whenever a field is reassigned.
    ''' </summary>
    Friend WithEvents ImgList As System.Windows.Forms.ImageList
    Friend WithEvents LlEmpresa As System.Windows.Forms.ComboBox
    Friend WithEvents BtSortir As System.Windows.Forms.Button
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handler can update these labels
    ''' without marshalling.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Linia As System.Windows.Forms.Label
    Friend WithEvents DtFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents CBSELExercicis As System.Windows.Forms.ComboBox
    Friend WithEvents DatasetGral As DataSetGeneral.DatasetGral
    Friend WithEvents LRutaMenu As System.Windows.Forms.Label
    Friend WithEvents GBControls As System.Windows.Forms.Panel
    Friend WithEvents AmuntLeft As System.Windows.Forms.PictureBox
    Friend WithEvents SotaLeft As System.Windows.Forms.PictureBox
    Friend WithEvents SotaRight As System.Windows.Forms.PictureBox
    Friend WithEvents AmuntRight As System.Windows.Forms.PictureBox
    Friend WithEvents AmuntMig As System.Windows.Forms.PictureBox
    Friend WithEvents DretaMig As System.Windows.Forms.PictureBox
    Friend WithEvents SotaMig As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LVersio As System.Windows.Forms.Label
    Friend WithEvents BTAjudaGeneral As System.Windows.Forms.Label
    Friend WithEvents TELDARENIntegrar As System.Windows.Forms.PictureBox
    Friend WithEvents TELDARENWebLink As System.Windows.Forms.PictureBox
    Friend WithEvents TELDARENInterconnexio As System.Windows.Forms.PictureBox
    Friend WithEvents LWeb As System.Windows.Forms.Label
    Friend WithEvents LNotes As System.Windows.Forms.Label
    Friend WithEvents pbLogoBanc9 As System.Windows.Forms.PictureBox
    Friend WithEvents pbLogoBanc8 As System.Windows.Forms.PictureBox
    Friend WithEvents pbLogoBanc7 As System.Windows.Forms.PictureBox
    Friend WithEvents pbLogoBanc6 As System.Windows.Forms.PictureBox
    Friend WithEvents pbLogoBanc5 As System.Windows.Forms.PictureBox
    Friend WithEvents pbLogoBanc4 As System.Windows.Forms.PictureBox
    Friend WithEvents pbLogoBanc3 As System.Windows.Forms.PictureBox
    Friend WithEvents pbLogoBanc2 As System.Windows.Forms.PictureBox
    Friend WithEvents pbLogoBanc1 As System.Windows.Forms.PictureBox
    Friend WithEvents pbLogoBanc0 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LManualUsr As System.Windows.Forms.Label

    Private myJsonWS As JSONWebServices
    ''' <summary>
    ''' A MySqlDataReader keeps its connection busy until it is closed, so a second command on the
    ''' same connection needs this reader closed first.
    ''' </summary>
    Dim lector As MySqlDataReader
    Dim dt As MySqlDataAdapter
    Dim Q As Label 'contenidor temporal per moure la lletra
    Dim F As Label
    '-----Variables per l'menu dedalt dret
    Public Shared ValidarUsuari As ValidarUsuari
    Dim xPos As Integer
    Dim xPosSub As Integer
    Dim i As Integer
    Dim x As Integer
    Dim y As Integer
    ''' <summary>
    ''' The assembly together with the ObjectHandle below suits creating forms by type name at run
    ''' time; an ObjectHandle must be unwrapped before the instance inside it can be used.
    ''' </summary>
    Dim Formularis As [Assembly]
    Dim ObjForm As System.Runtime.Remoting.ObjectHandle
    'Variables per a controlar la versio
    Private versioActual As String
    ''' <summary>
    ''' Each date is declared alongside the version string above it, giving the current and the new
    ''' release a version and a date each.
    ''' </summary>
    Private DataActual As Date
    Private NovaVersio As String
    Private NovaData As Date
    Private rutaHG As String
    Private premium As Object
    Private Const DES_CLAU As String = "PLACEHOLDER_DES_KEY"
    Private Const DES_IV As String = "PLACEHOLDER_DES_IV"

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components is only created when the designer adds a container-backed component, so it
        ' may be Nothing. When disposing is False the call comes from finalization, and managed
        ' objects must not be touched then.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base form always frees its window handle and controls.
        MyBase.Dispose(disposing)
    End Sub
End Class
