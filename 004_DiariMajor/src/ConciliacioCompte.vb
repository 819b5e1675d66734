' Holds the state of a Windows Forms form: a database connector, MySQL data adapters with a
' dataset and a command builder, a SQL text field, a position counter and several Boolean flags.
Imports ClassesBd
Imports GlobalVars
Imports ControlsNetHermes
Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ConciliacioCompte
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Variable importants
    'Conectors a Base de dades
    Private con As UtilitatsBD

    Private Rutines As RutinesUtilitaris
    Private dt As MySqlDataAdapter
    Private dsTemp As DataSet
    '******************************************************************

    'Variables operacions
    Private DTM As MySqlDataAdapter
    Private DTMTemp As MySqlDataAdapter
    ''' <summary>
    ''' A MySqlCommandBuilder generates insert, update and delete commands from its adapter's select
    ''' command, so that select must read a single table that returns a key column.
    ''' </summary>
    Private cb As MySqlCommandBuilder
    Private sql As String
    Private Pos As Integer
    Private netejaOk As Boolean
    Private EsUltim As Boolean
    Private MemoCont As Integer
    Private FicarM As Boolean
    Private StopP As Boolean


    'Variable classe calculadora wid
    Private Calculadora As Calculadora
    Private comptesCarregats As Boolean
    Private pararConciliacio As Boolean
End Class
