' Replaces a Crystal Reports viewer's built-in export button with a copy wired to a
' caller-supplied handler, and exports the viewer's report to a disk file chosen in a save dialog.
' HandleExport searches the viewer's first ToolStrip for the button with image index 8. It clones
' that button's appearance into a new button at the front of the bar and then hides the original
' export button. exportaReport turns the dialog's filter choice into an export format and calls
' the report source's Export, showing any error in a message box.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.Windows.Forms
Imports CrystalDecisions.Shared
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine


Module ExportarDadesCRV


    'procediment que reemplaça el botó d'exportació per defecte per un amb menús desplegables.
    Public Sub HandleExport(ByRef crv As CrystalDecisions.Windows.Forms.CrystalReportViewer, ByVal Export_Click As System.EventHandler)

        Dim obCtrl As Control
        Dim tlsBar As ToolStrip
        Dim item As ToolStripItem
        Dim btn As ToolStripButton
        Dim newBtn As ToolStripButton

        'recorrem el CR
        For Each obCtrl In crv.Controls
            ' Only the first ToolStrip among the viewer's controls is examined, because the outer
            ' Exit For ends the search after it whether or not a matching button was found.
            If TypeOf obCtrl Is ToolStrip Then

                tlsBar = DirectCast(obCtrl, ToolStrip)

                For Each item In tlsBar.Items

                    'busquem el botó d'exportació
                    If TypeOf item Is ToolStripButton AndAlso item.ImageIndex = 8 Then

                        'creem un nou botó
                        btn = DirectCast(item, ToolStripButton)
                        ' ImageIndex is among the copied properties, so the new button draws the
                        ' same picture from the toolbar's image list.
                        newBtn = New ToolStripButton()

                        'copiem les propietats
                        With newBtn
                            .Size = btn.Size
                            .Padding = btn.Padding
                            .Margin = btn.Margin
                            .TextImageRelation = btn.TextImageRelation
                            .Text = btn.Text
                            .ToolTipText = btn.ToolTipText
                            .ImageScaling = btn.ImageScaling
                            .ImageAlign = btn.ImageAlign
                            .ImageIndex = btn.ImageIndex
                        End With

                        'Inserim el nou botó en la posició 0
                        tlsBar.Items.Insert(0, newBtn)
                        'Li assignem el seu procediment d'exportació
                        AddHandler newBtn.Click, Export_Click

                        ' Stopping after the first match means each call adds at most one
                        ' replacement button.
                        Exit For

                    End If

                Next

                Exit For

            End If
        Next

        'amaguem el botó original
        crv.ShowExportButton = False

    End Sub


    Public Sub exportaReport(ByVal crv As CrystalDecisions.Windows.Forms.CrystalReportViewer)

        Dim SD As New SaveFileDialog
        Dim filename As String = ""
        Dim pdo As New CrystalDecisions.Shared.DiskFileDestinationOptions

        Dim psOptions As CrystalDecisions.Shared.ExportOptions

        Try

            ' FilterIndex is 1-based and follows this order, so reordering the entries changes
            ' which format the Select Case below picks.
            SD.Filter = "Solo datos Excel (*.xls)|*.xls|Excel (*.xls)|*.xls|PDF (*.pdf)|*.pdf|Word (*.doc)|*.doc"

            If SD.ShowDialog = DialogResult.OK Then

                filename = SD.FileName

                With pdo
                    .DiskFileName = filename
                End With

                ' ReportSource is accessed late-bound, which Option Strict Off permits. If the
                ' source lacks ExportOptions or Export, the call fails at run time and ends in the
                ' Catch.
                psOptions = crv.ReportSource.ExportOptions

                With psOptions
                    .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                    .DestinationOptions = pdo

                    ' For example, picking "PDF (*.pdf)", the third entry, gives FilterIndex 3 and
                    ' so PortableDocFormat.
                    Select Case SD.FilterIndex

                        ' Both Excel entries use .xls and ExcelFormatOptions, and differ only in
                        ' ExcelRecord versus Excel.
                        Case 1 'Solo datos Excel (*.xls)
                            Dim xlsOptions = New CrystalDecisions.Shared.ExcelFormatOptions
                            .ExportFormatType = ExportFormatType.ExcelRecord
                            .FormatOptions = xlsOptions

                        Case 2 'Excel (*.xls)
                            Dim xlsOptions = New CrystalDecisions.Shared.ExcelFormatOptions
                            .ExportFormatType = ExportFormatType.Excel
                            .FormatOptions = xlsOptions

                        Case 3 'pdf
                            Dim pdfOptions = New CrystalDecisions.Shared.PdfRtfWordFormatOptions
                            .ExportFormatType = ExportFormatType.PortableDocFormat
                            .FormatOptions = pdfOptions

                        Case 4 'doc
                            Dim wordOptions = New CrystalDecisions.Shared.PdfRtfWordFormatOptions
                            .ExportFormatType = ExportFormatType.WordForWindows
                            .FormatOptions = wordOptions
                    End Select
                End With

                crv.ReportSource.Export()

            End If

        Catch ex As Exception

            ' Every exception, including late-binding failures, is shown as its full text.
            MsgBox(ex.ToString)

        End Try

    End Sub


End Module
