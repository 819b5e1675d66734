Imports System.Xml
Imports System.Diagnostics
Imports GlobalVars
Imports MySql.Data.MySqlClient
Imports ClassesBd
Imports ClassesBd.MenuItemTag
Imports DataSetGeneral.DatasetGral

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ImportacioExterior
    Inherits System.Windows.Forms.Form

#Region "Declaraciones"
    ''' <summary>
    ''' Connection handed in through passarCon; the Shown handler and every fill function below
    ''' build their adapters on con.myCon, so it must be set before any of them runs.
    ''' </summary>
    Dim con As UtilitatsBD         ' Conexion a la base de datos
    ''' <summary>
    ''' Built in passarCon from the same connection as con; the Shown handler reads the external
    ''' application id through it.
    ''' </summary>
    Dim rutines As RutinesUtilitaris
    Dim DTPlaC As MySql.Data.MySqlClient.MySqlDataAdapter        ' Adaptador para consultas y actualizaciones
    Dim CBPlaC As MySql.Data.MySqlClient.MySqlCommandBuilder           ' Constructor de comandos
    Dim DTMajor As MySql.Data.MySqlClient.MySqlDataAdapter        ' Adaptador para consultas y actualizaciones
    Dim CBMajor As MySql.Data.MySqlClient.MySqlCommandBuilder           ' Constructor de comandos
    Dim DTVenciment As MySql.Data.MySqlClient.MySqlDataAdapter        ' Adaptador para consultas y actualizaciones
    Dim CBVenciment As MySql.Data.MySqlClient.MySqlCommandBuilder           ' Constructor de comandos
    Dim ds As New DataSet
    Dim DsInci As New DsGeneral
    Dim dsDadesGral As New DsGeneral
    Dim dtMon As MySql.Data.MySqlClient.MySqlDataAdapter
    Dim dtAplExt As MySql.Data.MySqlClient.MySqlDataAdapter
    ''' <summary>
    ''' Copied from GV.GVIdEmpresa when the form is shown; it stays 0 until then.
    ''' </summary>
    Dim IdEmpresa As Integer = 0
    Dim NomExercici As String = ""
    Dim OkMerge As Boolean = True
    Dim SqlPlaC As String = ""
    Dim DivA As Integer = 0
    Dim DivB As Integer = 0
    Dim ValA As Decimal
    Dim ValB As Decimal
    Dim RutaApl As String = ""
    ''' <summary>
    ''' Set in the Shown handler from rutines.getIdAplExt, before the currency check decides whether
    ''' the form stays open.
    ''' </summary>
    Dim IdApl As Integer = 0
    Dim Esborrany As Boolean = False
    Dim FlagGenerat As Boolean = False
    Dim NumVenci As Integer = 0
    Dim FlagInci As Boolean = False
    Dim MyRecupBat As Process
    Dim TotalRegInci As Integer = 0
    Dim FlagBSol As Boolean = False
    Dim flagConteTipus As Boolean = False
    Dim FlagInciMajorVenci As Boolean = False
    Dim campDocument As String = ""
    Dim operacioIncident As Integer = 0
    Const carpetaAnteriorsExcel As String = "AnteriorsExcel"
    Dim nomFitxerExcel As String = "G2HermesExcel"
    Const nomFullExcel = "HermesG2"
    Dim isExcelImport As Boolean = False

#End Region

    ''' <summary>
    ''' Only builds the designer controls; con and rutines stay Nothing until passarCon is called.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' On the finalizer path (disposing False), only the base class runs and the component
            ' list is left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs even if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportacioExterior))
        Me.BTImportar = New System.Windows.Forms.Button()
        Me.BEstat = New System.Windows.Forms.StatusStrip()
        Me.BEBProgres = New System.Windows.Forms.ToolStripProgressBar()
        Me.ObrirFitxerDialog = New System.Windows.Forms.OpenFileDialog()
        Me.DGVPlaCompte = New System.Windows.Forms.DataGridView()
        Me.DGMajor = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BTGuardar = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DGVenciment = New System.Windows.Forms.DataGridView()
        Me.LProces = New System.Windows.Forms.Label()
        Me.DsGral = New DataSetGeneral.DatasetGral()
        Me.PRellotge = New System.Windows.Forms.PictureBox()
        Me.DsImportPlaCompte = New DsGeneral()
        Me.DsImportMajor = New DsGeneral()
        Me.DSImportVenciment = New DsGeneral()
        Me.DsMon = New DsGeneral()
        Me.BEstat.SuspendLayout()
        CType(Me.DGVPlaCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGMajor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVenciment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsGral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PRellotge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsImportPlaCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsImportMajor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSImportVenciment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsMon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BTImportar
        '
        Me.BTImportar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTImportar.Location = New System.Drawing.Point(12, 12)
        Me.BTImportar.Name = "BTImportar"
        Me.BTImportar.Size = New System.Drawing.Size(177, 30)
        Me.BTImportar.TabIndex = 0
        Me.BTImportar.Text = "&Recuperar dades"
        Me.BTImportar.UseVisualStyleBackColor = True
        '
        'BEstat
        '
        Me.BEstat.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BEBProgres})
        Me.BEstat.Location = New System.Drawing.Point(0, 144)
        Me.BEstat.Name = "BEstat"
        Me.BEstat.Size = New System.Drawing.Size(467, 22)
        Me.BEstat.TabIndex = 1
        Me.BEstat.Text = "StatusStrip1"
        '
        'BEBProgres
        '
        Me.BEBProgres.ForeColor = System.Drawing.Color.ForestGreen
        Me.BEBProgres.Name = "BEBProgres"
        Me.BEBProgres.Size = New System.Drawing.Size(450, 16)
        Me.BEBProgres.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'ObrirFitxerDialog
        '
        Me.ObrirFitxerDialog.FileName = "G2Hermes.XML"
        Me.ObrirFitxerDialog.Filter = "Arxiu Xml  (*.XML)|*.XML"
        '
        'DGVPlaCompte
        '
        Me.DGVPlaCompte.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVPlaCompte.Location = New System.Drawing.Point(405, 199)
        Me.DGVPlaCompte.Name = "DGVPlaCompte"
        Me.DGVPlaCompte.ReadOnly = True
        Me.DGVPlaCompte.Size = New System.Drawing.Size(31, 27)
        Me.DGVPlaCompte.TabIndex = 2
        Me.DGVPlaCompte.Visible = False
        '
        'DGMajor
        '
        Me.DGMajor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGMajor.Location = New System.Drawing.Point(406, 249)
        Me.DGMajor.Name = "DGMajor"
        Me.DGMajor.Size = New System.Drawing.Size(69, 17)
        Me.DGMajor.TabIndex = 3
        Me.DGMajor.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(405, 179)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(213, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Dades a importar de comptes"
        Me.Label1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(406, 229)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(232, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Dades a importar de operacions"
        Me.Label2.Visible = False
        '
        'BTGuardar
        '
        Me.BTGuardar.Location = New System.Drawing.Point(311, 172)
        Me.BTGuardar.Name = "BTGuardar"
        Me.BTGuardar.Size = New System.Drawing.Size(75, 23)
        Me.BTGuardar.TabIndex = 6
        Me.BTGuardar.Text = "Guardar"
        Me.BTGuardar.UseVisualStyleBackColor = True
        Me.BTGuardar.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(406, 269)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(232, 16)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Dades a importar de venciments"
        Me.Label3.Visible = False
        '
        'DGVenciment
        '
        Me.DGVenciment.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVenciment.Location = New System.Drawing.Point(406, 288)
        Me.DGVenciment.Name = "DGVenciment"
        Me.DGVenciment.ReadOnly = True
        Me.DGVenciment.Size = New System.Drawing.Size(46, 20)
        Me.DGVenciment.TabIndex = 8
        Me.DGVenciment.Visible = False
        '
        'LProces
        '
        Me.LProces.AutoSize = True
        Me.LProces.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LProces.Location = New System.Drawing.Point(89, 77)
        Me.LProces.Name = "LProces"
        Me.LProces.Size = New System.Drawing.Size(0, 16)
        Me.LProces.TabIndex = 11
        '
        'DsGral
        '
        Me.DsGral.DataSetName = "DatasetGral"
        Me.DsGral.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PRellotge
        '
        Me.PRellotge.Image = My.Resources.Resources.Hglass
        Me.PRellotge.Location = New System.Drawing.Point(0, 57)
        Me.PRellotge.Name = "PRellotge"
        Me.PRellotge.Size = New System.Drawing.Size(77, 69)
        Me.PRellotge.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PRellotge.TabIndex = 12
        Me.PRellotge.TabStop = False
        Me.PRellotge.Visible = False
        '
        'DsImportPlaCompte
        '
        Me.DsImportPlaCompte.DataSetName = "DsGeneral"
        Me.DsImportPlaCompte.EnforceConstraints = False
        Me.DsImportPlaCompte.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DsImportMajor
        '
        Me.DsImportMajor.DataSetName = "DsGeneral"
        Me.DsImportMajor.EnforceConstraints = False
        Me.DsImportMajor.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DSImportVenciment
        '
        Me.DSImportVenciment.DataSetName = "DsGeneral"
        Me.DSImportVenciment.EnforceConstraints = False
        Me.DSImportVenciment.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DsMon
        '
        Me.DsMon.DataSetName = "DsGeneral"
        Me.DsMon.EnforceConstraints = False
        Me.DsMon.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ImportacioExterior
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(467, 166)
        Me.Controls.Add(Me.PRellotge)
        Me.Controls.Add(Me.LProces)
        Me.Controls.Add(Me.DGVenciment)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.BTGuardar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DGMajor)
        Me.Controls.Add(Me.DGVPlaCompte)
        Me.Controls.Add(Me.BEstat)
        Me.Controls.Add(Me.BTImportar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ImportacioExterior"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Recuperació Exterior"
        Me.BEstat.ResumeLayout(False)
        Me.BEstat.PerformLayout()
        CType(Me.DGVPlaCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGMajor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVenciment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsGral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PRellotge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsImportPlaCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsImportMajor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSImportVenciment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsMon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BTImportar As System.Windows.Forms.Button
    ''' <summary>
    ''' The four DsGeneral datasets are created in InitializeComponent with EnforceConstraints set
    ''' to False, so rows that break the schema's keys or constraints load without raising an
    ''' exception.
    ''' </summary>
    Friend WithEvents DsImportPlaCompte As Importacio.DsGeneral
    Friend WithEvents BEstat As System.Windows.Forms.StatusStrip
    Friend WithEvents BEBProgres As System.Windows.Forms.ToolStripProgressBar
    ''' <summary>
    ''' Preset in the designer to the file name G2Hermes.XML and to a filter that lists only .XML
    ''' files.
    ''' </summary>
    Friend WithEvents ObrirFitxerDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents DGVPlaCompte As System.Windows.Forms.DataGridView
    Friend WithEvents DGMajor As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BTGuardar As System.Windows.Forms.Button
    Friend WithEvents DsImportMajor As Importacio.DsGeneral
    Friend WithEvents DSImportVenciment As Importacio.DsGeneral
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DGVenciment As System.Windows.Forms.DataGridView
    Friend WithEvents DsMon As Importacio.DsGeneral
    Friend WithEvents DsGral As DataSetGeneral.DatasetGral
    Friend WithEvents LProces As System.Windows.Forms.Label
    Friend WithEvents PRellotge As System.Windows.Forms.PictureBox

    ' Metode per passar un objecte de connexio
    Public Sub passarCon(ByVal connectar As UtilitatsBD)
        ' Must be called before the form is shown, because the Shown handler uses both con and
        ' rutines; Me.Show is what raises Shown.
        con = connectar
        ' Shares the connection object passed in rather than opening a new one.
        rutines = New RutinesUtilitaris(connectar)
        Me.Show()
    End Sub
    Private Sub ImportacioExterior_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Appends the company id and name to the designer title; with id 3 and name N the title
        ' becomes "Recuperació Exterior 3 - N".
        Me.Text = Me.Text & " " & GV.GVIdEmpresa & " - " & con.getNomEmpresa
        IdEmpresa = GV.GVIdEmpresa
        NomExercici = GV.GVNomExercici
        ' The wait image is looked for in a Logos folder under the executable's directory.
        Dim rutaEspera As Object = My.Application.Info.DirectoryPath & "\Logos\espera.gif"
        ' A missing or unreadable wait image is ignored, so the image set in the designer stays in
        ' place.
        Try
            PRellotge.Image = Image.FromFile(rutaEspera)
        Catch ex As Exception
        End Try

        ' Read before the currency check, so it runs even when the form then closes.
        IdApl = rutines.getIdAplExt
        ' Runs before the currency check, and its outcome does not affect whether the form stays
        ' open.
        omplirDsMonExteriors()
        ' True only when at least one currency row exists for this company and year; zero rows or
        ' a SQL error closes the form. A Nothing year name is turned into "" before escaping.
        If Not omplirMonedesGral("Select * From moneda where idempresa=" & GV.GVIdEmpresa & " And NomExercici='" & MySqlHelper.EscapeString(If(GV.GVNomExercici, "")) & "'") Then
            MsgBox("No hi ha fitxers de monedes")
            ' Closing from inside Shown dismisses the form right after the message, before the
            ' user can press any button.
            Me.Close()
        Else
            ' Reached only when currencies loaded; a closed year also closes the form before any
            ' import.
            If con.getEstatExercici = "Tancat" Then
                MsgBox("L'exercici actual està tancat, per poder importar s'ha d'obrir")
                Me.Close()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Returns True only when the query fills at least one row. The table is cleared first, so it
    ''' stays empty on an empty query, zero rows or any error.
    ''' </summary>
    Public Function OmplirEmpreses(ByVal SqlTxt As String) As Boolean
        ' Local adapter; it is not kept after the fill, unlike dtMon in omplirMonedesGral.
        Dim dtEmpresa As MySql.Data.MySqlClient.MySqlDataAdapter
        Dim Ok As Boolean = False

        DsGral.Empreses.Clear()
        Try
            ' An empty or Nothing query skips the database and returns False.
            If Not String.IsNullOrEmpty(SqlTxt) Then
                dtEmpresa = New MySql.Data.MySqlClient.MySqlDataAdapter(SqlTxt, con.myCon)
                ' Fill returns the number of rows added, so 0 rows gives False and 5 rows gives
                ' True.
                Ok = dtEmpresa.Fill(DsGral, "Empreses") > 0
            End If
        Catch ex As Exception
            ' Any exception, including a lost connection or bad SQL, is swallowed without a
            ' message, and the caller only sees False.
            Ok = False
        End Try
        Return Ok
    End Function
    ''' <summary>
    ''' Same contract as OmplirEmpreses, but without the empty-query check; an empty query fails
    ''' inside the Try and returns False.
    ''' </summary>
    Private Function OmplirDSExercicis(ByVal SqlTxt As String) As Boolean
        Dim dtExercici As MySql.Data.MySqlClient.MySqlDataAdapter
        Dim Ok As Boolean = False

        ' Cleared before the fill, so rows from an earlier query never remain alongside the new
        ' ones.
        DsGral.Exercicis.Clear()
        Try
            dtExercici = New MySql.Data.MySqlClient.MySqlDataAdapter(SqlTxt, con.myCon)
            ' As with Empreses, the result is True only when the row count is above zero.
            Ok = dtExercici.Fill(DsGral, "Exercicis") > 0
        Catch ex As Exception
            Ok = False
        End Try
        Return Ok
    End Function

    ''' <summary>
    ''' Only MySqlException is caught and shown; any other exception reaches the caller. The adapter
    ''' stays in dtMon after the call.
    ''' </summary>
    Public Function omplirMonedesGral(ByVal SqlTxt As String) As Boolean
        Dim ok As Boolean = False
        ' Clears the Moneda table of dsDadesGral, not of the designer dataset DsMon.
        dsDadesGral.Moneda.Clear()
        Try
            ' A new adapter replaces the one from any earlier call, so only the last query's
            ' adapter is kept.
            dtMon = New MySql.Data.MySqlClient.MySqlDataAdapter(SqlTxt, con.myCon)
            ' Loads into the Moneda table of dsDadesGral; one or more rows returns True.
            ok = dtMon.Fill(dsDadesGral, "Moneda") > 0

        Catch ex As MySql.Data.MySqlClient.MySqlException
            ' Shows the driver's error text, then the function returns False, just as it does when
            ' no rows match.
            MsgBox("Error SQL:" & ex.Message)
            ok = False
        End Try
        Return ok
    End Function
End Class
