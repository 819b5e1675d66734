' Adds a custom export button to a Crystal report viewer and saves the shown report to a file.
' HandleExport searches the viewer's first ToolStrip for the first ToolStripButton whose
' ImageIndex is 8. It inserts a lookalike button at the front of the strip, wired to the caller's
' handler, and then hides the viewer's own export button. exportaReport asks for a file name, sets
' a disk destination and a format on the report source's ExportOptions according to the chosen
' filter, and calls Export.
Imports CrystalDecisions.Shared
Imports System.Runtime.CompilerServices

''' <summary>
''' Exportació dels llistats des del visor: HandleExport posa el botó d'exportar propi a la barra del
''' visor i exportaReport desa el llistat. Es pot cridar com a mètode del visor (CRVisor.exportaReport()).
''' </summary>
Public Module ExportarDadesCRV

    <Extension()>
    Public Sub HandleExport(ByVal crv As CrystalDecisions.Windows.Forms.CrystalReportViewer, ByVal Export_Click As EventHandler)

        ' Only the first ToolStrip among the viewer's direct controls is searched, because the
        ' outer Exit For leaves the loop after it even when no button matched.
        For Each Ctrl As Control In crv.Controls
            If TypeOf Ctrl Is ToolStrip Then
                Dim toolStrip As ToolStrip = CType(Ctrl, ToolStrip)

                ' Create a Public Custom Export button
                For Each item As ToolStripItem In toolStrip.Items
                    If TypeOf item Is ToolStripButton Then
                        ' The copy takes the matched button's size, padding, margin, text, tooltip
                        ' and image settings, so it looks the same. Its Click runs only the
                        ' handler the caller passed.
                        If item.ImageIndex = 8 Then
                            Dim toolStripButton = CType(item, ToolStripButton)
                            Dim tmp As New ToolStripButton()
                            With tmp
                                .Size = toolStripButton.Size
                                .Padding = toolStripButton.Padding
                                .Margin = toolStripButton.Margin
                                .TextImageRelation = toolStripButton.TextImageRelation
                                .Text = toolStripButton.Text
                                .ToolTipText = toolStripButton.ToolTipText
                                .ImageScaling = toolStripButton.ImageScaling
                                .ImageAlign = toolStripButton.ImageAlign
                                .ImageIndex = toolStripButton.ImageIndex
                            End With

                            ' Index 0 puts the new button at the start of the strip, ahead of
                            ' every existing item.
                            toolStrip.Items.Insert(0, tmp)

                            AddHandler tmp.Click, Export_Click

                            ' Leaving right after the insert copies only the first match and stops
                            ' the loop from going on over the Items collection it has just
                            ' changed.
                            Exit For
                        End If
                    End If
                Next
                Exit For
            End If
        Next

        'Stop the current ones showing
        crv.ShowExportButton = False

    End Sub

    <Extension()>
    Public Sub exportaReport(ByVal crv As CrystalDecisions.Windows.Forms.CrystalReportViewer)
        Dim SaveFileDialog1 As New SaveFileDialog
        Dim FName As String = ""
        Dim ExportOpts As CrystalDecisions.Shared.ExportOptions
        Dim DeskOpts As New CrystalDecisions.Shared.DiskFileDestinationOptions()


        Try

            SaveFileDialog1.Filter =
            "Solo datos Excel (*.xlsx)|*.xlsx|Excel 97-2003(*.xls)|*.xls|PDF (*.pdf)|*.pdf|Word (*.doc)|*.doc"

            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                FName = SaveFileDialog1.FileName
                DeskOpts.DiskFileName = FName
                ExportOpts = crv.ReportSource.ExportOptions

                With ExportOpts
                    .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                    .DestinationOptions = DeskOpts

                    ' FilterIndex is 1-based and follows the order of the Filter string. Choosing
                    ' "PDF (*.pdf)" gives 3, which selects PortableDocFormat.
                    Select Case SaveFileDialog1.FilterIndex
                        Case 1
                            Dim DOpts As New CrystalDecisions.Shared.ExcelFormatOptions
                            .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.ExcelWorkbook
                            .FormatOptions = DOpts
                        Case 2
                            Dim DOpts As New CrystalDecisions.Shared.ExcelFormatOptions
                            .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.ExcelRecord
                            .FormatOptions = DOpts
                        Case 3
                            Dim DOpts As New CrystalDecisions.Shared.PdfRtfWordFormatOptions
                            .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                            .FormatOptions = DOpts
                        Case 4
                            Dim DOpts As New CrystalDecisions.Shared.PdfRtfWordFormatOptions
                            .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.WordForWindows
                            .FormatOptions = DOpts
                    End Select
                End With

                ' Export writes to DeskOpts.DiskFileName in the format just set. Cancelling the
                ' dialog skips all of this, and nothing is written.
                crv.ReportSource.Export()
            End If

        Catch ex As Exception
            ' Any failure in the dialog, the options or the export is shown as the full exception
            ' text. The Sub then ends normally, so the caller gets no signal.
            MsgBox(ex.ToString)
        End Try
    End Sub

End Module
