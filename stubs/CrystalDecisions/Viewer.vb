' Stand-in for CrystalDecisions.Windows.Forms (the Crystal Reports viewer). No report is rendered:
' the viewer shows plainly what its report was given, the parameter values as text and each table of
' the data source that has rows in a grid, under a toolbar with Export (ImageIndex 8, the button the
' program's ExportarDadesCRV copies) and Print buttons.
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms

    Public Enum ToolPanelViewType
        None = 0
        GroupTree = 1
        ParameterPanel = 2
    End Enum

    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.UserControl

        Private ReadOnly barra As New System.Windows.Forms.ToolStrip
        Private ReadOnly botoExportar As New System.Windows.Forms.ToolStripButton("Exportar")
        Private ReadOnly botoImprimir As New System.Windows.Forms.ToolStripButton("Imprimir")
        Private ReadOnly txtParametres As New System.Windows.Forms.TextBox
        Private ReadOnly pestanyes As New System.Windows.Forms.TabControl
        Private _reportSource As Object

        Public Sub New()
            Dim imatges As New System.Windows.Forms.ImageList
            For i As Integer = 0 To 9
                imatges.Images.Add(New Bitmap(16, 16))
            Next
            barra.ImageList = imatges
            botoImprimir.ImageIndex = 7
            botoExportar.ImageIndex = 8
            barra.Items.Add(botoExportar)
            barra.Items.Add(botoImprimir)
            AddHandler botoExportar.Click, Sub() ExportReport()
            AddHandler botoImprimir.Click, Sub() PrintReport()
            txtParametres.Multiline = True
            txtParametres.ReadOnly = True
            txtParametres.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
            txtParametres.Height = 90
            txtParametres.Dock = System.Windows.Forms.DockStyle.Top
            pestanyes.Dock = System.Windows.Forms.DockStyle.Fill
            Controls.Add(pestanyes)
            Controls.Add(txtParametres)
            Controls.Add(barra)
        End Sub

        Public Property ActiveViewIndex As Integer
        ''' <summary>
        ''' These Show and view properties only store a value in this stub, while the Crystal
        ''' Reports viewer hides or shows the matching parts of its toolbar and panels.
        ''' </summary>
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowLogo As Boolean = True
        Public Property ShowGroupTreeButton As Boolean = True
        Public Property ShowRefreshButton As Boolean = True
        Public Property ToolPanelView As ToolPanelViewType

        Public Property ShowExportButton As Boolean
            Get
                Return botoExportar.Visible
            End Get
            Set(ByVal value As Boolean)
                botoExportar.Visible = value
            End Set
        End Property

        ''' <summary>The report shown (a ReportDocument).</summary>
        Public Property ReportSource As Object
            Get
                Return _reportSource
            End Get
            Set(ByVal value As Object)
                Dim anterior = TryCast(_reportSource, ReportDocument)
                If anterior IsNot Nothing Then RemoveHandler anterior.Canviat, AddressOf Mostra
                _reportSource = value
                Dim informe = TryCast(value, ReportDocument)
                If informe IsNot Nothing Then AddHandler informe.Canviat, AddressOf Mostra
                Mostra(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>
        ''' Zoom does nothing in this stub, unlike the Crystal Reports viewer, which changes the
        ''' zoom of the shown report.
        ''' </summary>
        Public Sub Zoom(ByVal zoomLevel As Integer)
        End Sub

        ''' <summary>Asks for a file and exports the report's text to it.</summary>
        Public Sub ExportReport()
            Dim informe = TryCast(_reportSource, ReportDocument)
            If informe Is Nothing Then Return
            Using dlg As New System.Windows.Forms.SaveFileDialog
                ' Whichever type is picked, Export writes plain text, unlike the Crystal viewer's
                ' export dialog, which writes the chosen format.
                dlg.Filter = "Text (*.txt)|*.txt|Excel (*.xls)|*.xls|PDF (*.pdf)|*.pdf|Word (*.doc)|*.doc"
                If dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    informe.ExportOptions.ExportDestinationType = [Shared].ExportDestinationType.DiskFile
                    informe.ExportOptions.DestinationOptions = New [Shared].DiskFileDestinationOptions With {.DiskFileName = dlg.FileName}
                    informe.Export()
                End If
            End Using
        End Sub

        ''' <summary>Prints one copy of every page (to the print folder: there is no device).</summary>
        Public Sub PrintReport()
            ' No print dialog opens in this stub, unlike the Crystal viewer.
            Dim informe = TryCast(_reportSource, ReportDocument)
            If informe IsNot Nothing Then informe.PrintToPrinter(1, False, 0, 0)
        End Sub

        Private Sub Mostra(ByVal sender As Object, ByVal e As EventArgs)
            Dim informe = TryCast(_reportSource, ReportDocument)
            If informe Is Nothing Then
                txtParametres.Text = ""
                pestanyes.TabPages.Clear()
                Return
            End If
            txtParametres.Text = "Informe: " & Path.GetFileName(informe.FileName) & vbCrLf & informe.TextParametres()
            Dim taules As New List(Of DataTable)
            If informe.Dades IsNot Nothing Then
                taules.AddRange(informe.Dades.Tables.Cast(Of DataTable).Where(Function(t) t.Rows.Count > 0))
            End If
            Dim mostrades = pestanyes.TabPages.Cast(Of System.Windows.Forms.TabPage).Select(Function(p) p.Tag).ToList()
            If mostrades.SequenceEqual(taules) Then Return
            pestanyes.TabPages.Clear()
            For Each t In taules
                Dim pagina As New System.Windows.Forms.TabPage(t.TableName) With {.Tag = t}
                Dim graella As New System.Windows.Forms.DataGridView With {
                    .Dock = System.Windows.Forms.DockStyle.Fill, .ReadOnly = True,
                    .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .DataSource = t}
                pagina.Controls.Add(graella)
                pestanyes.TabPages.Add(pagina)
            Next
        End Sub

        Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
            ' Tables filled after SetDataSource get their tab when the viewer is shown.
            If Visible Then Mostra(Me, EventArgs.Empty)
            MyBase.OnVisibleChanged(e)
        End Sub

    End Class

End Namespace
