' Adds a replacement export button to a Crystal Reports viewer and carries out the export itself.
' HandleExport copies the look of one toolbar button into a new button at the front of the
' viewer's toolbar. It wires that button to the handler the caller passes in and hides the
' built-in export button. exportaReport needs only the viewer: it asks for a file and format,
' rewrites the export options of the viewer's report source and writes the file to disk.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Module ExportarDadesCRV

        ''' <summary>
        ''' Examines only the first ToolStrip among the viewer's direct children and copies only its
        ''' first ToolStripButton with ImageIndex 8; with no match nothing is inserted, yet the
        ''' built-in export button is still hidden.
        ''' </summary>
        Public Sub HandleExport(ByRef crv As CrystalDecisions.Windows.Forms.CrystalReportViewer, Export_Click As EventHandler)
            For Each ctrl As System.Windows.Forms.Control In crv.Controls
                If TypeOf ctrl Is System.Windows.Forms.ToolStrip Then
                    Dim tStrip As System.Windows.Forms.ToolStrip = CType(ctrl, System.Windows.Forms.ToolStrip)
                    For Each tStripItm As Windows.Forms.ToolStripItem In tStrip.Items
                        If (TypeOf tStripItm Is Windows.Forms.ToolStripButton AndAlso tStripItm.ImageIndex = 8) Then

                            Dim source As System.Windows.Forms.ToolStripButton = CType(tStripItm, System.Windows.Forms.ToolStripButton)
                            Dim target As New System.Windows.Forms.ToolStripButton
                            Dim targetItem As System.Windows.Forms.ToolStripItem = target

                            With targetItem
                                .Size = source.Size
                                .Padding = source.Padding
                                .Margin = source.Margin
                                .TextImageRelation = source.TextImageRelation
                                .Text = source.Text
                                .ToolTipText = source.ToolTipText
                                .ImageScaling = source.ImageScaling
                                .ImageAlign = source.ImageAlign
                                .ImageIndex = source.ImageIndex
                            End With
                            ' Index 0 puts the copy at the left end of the toolbar, ahead of the
                            ' original it was copied from.
                            tStrip.Items.Insert(0, target)
                            AddHandler target.Click, Export_Click
                            Exit For
                        End If
                    Next


                    ' Leaves after the first ToolStrip whether or not a matching button was found
                    ' in it.
                    Exit For
                End If
            Next
            crv.ShowExportButton = False
        End Sub

        ''' <summary>
        ''' Cancelling the dialog writes nothing; any failure during export is shown as a message
        ''' box with the full exception text instead of being thrown.
        ''' </summary>
        Public Sub exportaReport(crv As CrystalDecisions.Windows.Forms.CrystalReportViewer)
            Dim objSaveFile As New SaveFileDialog 'Creamos el objeto
            Dim strFile As String = "" '"strFile" Nos servira para guardar la ruta
            Dim CrExportOptions As ExportOptions



            Dim DODisk = New DiskFileDestinationOptions

            Try
                objSaveFile.Filter = "Solo datos Excel (*.xls)|*.xls|Excel (*.xls)|*.xls|PDF (*.pdf)|*.pdf|Word (*.doc)|*.doc"
                If objSaveFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    strFile = objSaveFile.FileName
                    DODisk.DiskFileName = strFile

                    ' ReportSource is typed Object, so these members are resolved at run time; the
                    ' options are changed in place on the viewer's report before Export runs.
                    CrExportOptions = crv.ReportSource.ExportOptions
                    With CrExportOptions
                        .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                        .DestinationOptions = DODisk
                        ' FilterIndex is one-based and follows the filter order: 1 record-style
                        ' Excel, 2 formatted Excel, 3 PDF, 4 Word.
                        Select Case (objSaveFile.FilterIndex)
                            Case 1
                                Dim DOExcelFO As New ExcelFormatOptions
                                .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.ExcelRecord
                                .FormatOptions = DOExcelFO
                            Case 2
                                Dim DOExcelFO As New ExcelFormatOptions
                                .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.Excel
                                .FormatOptions = DOExcelFO
                            Case 3
                                Dim DOPDFFO As New PdfRtfWordFormatOptions
                                .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                                .FormatOptions = DOPDFFO
                            Case 4
                                Dim DOWordFO As New PdfRtfWordFormatOptions
                                .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.WordForWindows
                                .FormatOptions = DOWordFO
                        End Select
                    End With
                    crv.ReportSource.Export()

                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try


        End Sub
    End Module
