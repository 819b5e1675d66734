' Converts a spreadsheet exported from an external ledger into the DsDadesXls dataset and saves it
' as an XML file in the external applications folder. The workbook is opened through Excel
' automation, and its first worksheet is read one row at a time from row 2. Each row adds an
' account to PlaCompte and a ledger line to LlibreMajor, and rows with a due date also add a row
' to Venciment. Rows are grouped under the invoice number most recently seen in column 1. Some tax
' values depend on the previous row through carried amounts. Once the XML is written, the source
' workbook is moved to an archive subfolder.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO
Imports ClassesBd
Imports ValidacioUsrTasques


Partial Public Class ImportacioExterior
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does nothing if the company's G2Hermes XML already exists or no spreadsheet is found. On
    ''' success it sets isExcelImport and leaves nomFitxerExcel with its extension appended, so
    ''' later code sees the full file name.
    ''' </summary>
    Private Sub transformarG2HermesExcel()
        If My.Computer.FileSystem.FileExists(rutines.getRutaAplExteriors() & "\G2Hermes" & GlobalVars.GV.GVIdEmpresa & ".XML") Then
        Else
            ' .xlsx is tried before .xls, so if both exist only the .xlsx file is converted.
            If Not My.Computer.FileSystem.FileExists(rutines.getRutaAplExteriors() & "\" & nomFitxerExcel & ".xlsx") Then
                If Not My.Computer.FileSystem.FileExists(rutines.getRutaAplExteriors() & "\" & nomFitxerExcel & ".xls") Then Exit Sub
                nomFitxerExcel = nomFitxerExcel & ".xls"
            Else
                nomFitxerExcel = nomFitxerExcel & ".xlsx"
            End If
            LProces.Text = "Transformant dades Excel"
            LProces.Refresh()

            ' Excel is late-bound through COM, so Excel must be installed; every exit path below
            ' closes the workbook and quits the Excel process.
            Dim m_objExcel = CreateObject("Excel.Application")
            Dim Llibre = m_objExcel.Workbooks.Open(rutines.getRutaAplExteriors() & "\" & nomFitxerExcel)
            Dim ws
            Try
                ws = m_objExcel.Worksheets(1)
            Catch ex As Exception
                MessageBox.Show("S'ha produït un error al llegir el full 'HermesG2'. Revisi que existeixi el full de l'arxiu '" & rutines.getRutaAplExteriors() & "\" & nomFitxerExcel & "'.", "Atenció", MessageBoxButtons.OK)
                Llibre.Close(SaveChanges:=False)
                m_objExcel.Quit()
                m_objExcel = Nothing
                Llibre = Nothing
                ws = Nothing
            End Try
            Try
                Dim DsDadesXls As New DsDadesXls
                Dim c As Integer
                Dim Facturador As String
                Dim Factura As Integer
                Dim ProcesActual As String
                Dim CUodCC As String
                Dim NumPunts As Integer
                Dim Import1 As Double
                Dim Import2 As Double
                Dim ImportTotal As Double
                Dim TextImporTotal As String
                Dim Import3 As Double
                Dim BaseImponible As Double
                Dim IGI As Double
                Dim Nif As String
                Dim Nom As String
                Dim Venciment As String
                Dim Descripcio As String

                ' Both tables are emptied so only rows from this workbook end up in the XML; the
                ' extra columns are added only when the typed dataset lacks them.
                DsDadesXls.PlaCompte.Clear()
                DsDadesXls.LlibreMajor.Clear()

                With DsDadesXls.LlibreMajor.Columns
                    If Not .Contains("IGIValor") Then .Add("IGIValor")
                    If Not .Contains("BaseImponible") Then .Add("BaseImponible")
                    If Not .Contains("Venciment") Then .Add("Venciment")
                End With
                If Not DsDadesXls.PlaCompte.Columns.Contains("NRT") Then DsDadesXls.PlaCompte.Columns.Add("NRT")
                ' Constraints are switched off so incomplete or repeated rows can be added while
                ' the sheet is read.
                DsDadesXls.EnforceConstraints = False

                With ws
                    ' Counters and carried values start empty. Factura = -1 makes the first
                    ' numbered row in column 1 count as a new invoice, and the initial Facturador
                    ' date applies only until such a row is read.
                    Factura = -1
                    NumPunts = 1
                    Facturador = "01/01/2010"
                    Nif = ""
                    Nom = ""
                    ProcesActual = ""
                    Import1 = 0
                    Import2 = 0
                    Import3 = 0
                    BaseImponible = 0
                    TextImporTotal = ""
                    ImportTotal = 0
                    IGI = 0
                    CUodCC = ""
                    Descripcio = ""
                    Venciment = ""
                    c = 2
                    ' Reading stops at the first row whose column 3 (account) is empty, so any
                    ' rows after a gap are never read.
                    Do While .Cells(c, 3).Value <> Nothing
                        ' Rows whose account text is two characters or shorter are skipped, and
                        ' they do not advance NumPunts.
                        If Strings.Left(.Cells(c, 3).Value, 8).Length > 2 Then
                            If .Cells(c, 1).Value IsNot System.DBNull.Value Then
                                If Trim(.Cells(c, 1).Value) <> Nothing Then
                                    ' A new non-negative invoice number in column 1 starts a new
                                    ' group. NumPunts goes back to 1 and the column 2 date becomes
                                    ' the entry date. Rows with a blank column 1 keep the current
                                    ' invoice and date, so they become its next lines.
                                    If .Cells(c, 1).Value >= 0 And Factura <> .Cells(c, 1).Value Then
                                        NumPunts = 1
                                        Factura = .Cells(c, 1).Value
                                        Facturador = Format(.Cells(c, 2).Value, "dd/MM/yyyy")
                                    End If
                                End If
                            End If
                            Try
                                Nif = Strings.Left(.Cells(c, 3).Value, 8)
                            Catch ex As Exception
                                Nif = ""
                            End Try
                            Try
                                Nom = Strings.Left(.Cells(c, 4).Value, 50)
                            Catch ex As Exception
                                Nom = ""
                            End Try
                            ' A missing name is looked up from the account number.
                            If Nom = "" Then Nom = DescComptePlaCompte(Nif)
                            Try
                                ProcesActual = Strings.Left(.Cells(c, 5).Value, 50)
                            Catch ex As Exception
                                ProcesActual = ""
                            End Try
                            Try
                                Import1 = .Cells(c, 6).Value
                            Catch ex As Exception
                                Import1 = 0
                            End Try
                            Try
                                Import2 = .Cells(c, 7).Value
                            Catch ex As Exception
                                Import2 = 0
                            End Try
                            Try
                                TextImporTotal = .Cells(c, 8).Value
                                If TextImporTotal Is Nothing Then TextImporTotal = ""
                            Catch ex As Exception
                                TextImporTotal = ""
                            End Try
                            ' If the total text cannot be converted, TextImporTotal is cleared so
                            ' the tax logic treats the row as having no total. ImportTotal keeps
                            ' the value from the previous row.
                            Try
                                ImportTotal = TextImporTotal
                            Catch ex As Exception
                                TextImporTotal = ""
                            End Try
                            ' IGI is computed only for tax accounts. Accounts starting with 472
                            ' use the column 6 amount and those starting with 477 use the column 7
                            ' amount. The value is a percentage of the total, for example 4.5 *
                            ' 100 / |100| = 4.5.
                            Try
                                If TextImporTotal <> "" Then
                                    If Import1 <> 0 Then
                                        If Nif.StartsWith("472") Then
                                            If TextImporTotal = "0" Then
                                                ' A total of exactly "0" takes the rate from the
                                                ' previous row instead. The previous row's column 7
                                                ' amount is used, or, when that is zero, its column
                                                ' 6 amount.
                                                If Import3 <> 0 Then
                                                    IGI = Import3
                                                Else
                                                    IGI = BaseImponible
                                                End If
                                            Else
                                                IGI = Math.Round((Import1 * 100) / Math.Abs(ImportTotal), 2)
                                            End If
                                        Else
                                            IGI = 0
                                        End If
                                    Else
                                        If Nif.StartsWith("477") Then
                                            If TextImporTotal = "0" Then
                                                If Import3 <> 0 Then
                                                    IGI = Import3
                                                Else
                                                    IGI = BaseImponible
                                                End If
                                            Else
                                                IGI = Math.Round((Import2 * 100) / Math.Abs(ImportTotal), 2)
                                            End If
                                        Else
                                            IGI = 0
                                        End If
                                    End If
                                Else
                                    IGI = 0
                                End If
                                ' These values carry the current row's amounts into the next row's
                                ' "0"-total case, so row order in the sheet matters.
                                Import3 = Import2
                                BaseImponible = Import1
                            Catch ex As Exception
                                IGI = 0
                            End Try
                            Try
                                CUodCC = Strings.Left(.Cells(c, 9).Value, 15)
                            Catch ex As Exception
                                CUodCC = ""
                            End Try
                            Try
                                Descripcio = .Cells(c, 10).Value
                            Catch ex As Exception
                                Descripcio = ""
                            End Try
                            Try
                                ' Column 11 is used only when it parses as a date, and it is
                                ' rewritten as dd/MM/yyyy. A blank cell throws on ToString and is
                                ' caught as no due date.
                                If IsDate(.Cells(c, 11).Value.ToString) Then
                                    Venciment = Format(.Cells(c, 11).Value, "dd/MM/yyyy")
                                Else
                                    Venciment = ""
                                End If
                            Catch ex As Exception
                                Venciment = ""
                            End Try
                            ' A failure adding the account row is ignored, so the ledger line
                            ' below is still added.
                            Try
                                DsDadesXls.PlaCompte.Rows.Add(Nif, Nom, GlobalVars.GV.GVIdEmpresa, CUodCC).EndEdit()
                            Catch ex As Exception
                            End Try

                            ' Zero amounts, a blank total and zero IGI are stored as Nothing. The
                            ' last field is "X" when the row has a due date, which marks that a
                            ' matching Venciment row exists.
                            DsDadesXls.LlibreMajor.Rows.Add(Factura, NumPunts, Facturador, 1, 1, Nif, "V", IIf(Import1 = 0, Nothing, Import1), "Diari", "Hermes", IIf(Import2 = 0, Nothing, Import2), Facturador, ProcesActual, Nom, Import1 + Import2, GlobalVars.GV.GVIdEmpresa, Descripcio, IIf(TextImporTotal = "", Nothing, ImportTotal), IIf(IGI = 0, Nothing, IGI), IIf(Venciment = "", "", "X"))
                            If Venciment > "" Then
                                ' The due-date row uses the column 6 amount, or the column 7
                                ' amount when column 6 is zero, together with the same invoice,
                                ' line number and entry date as the ledger line.
                                DsDadesXls.Venciment.Rows.Add(4, GlobalVars.GV.GVIdEmpresa, Venciment, "V", Nif, Nom, "C", Factura, NumPunts, "", 0, "V", ProcesActual, IIf(Import1 = 0, Import2, Import1), IIf(Import1 = 0, Nothing, Import1), Facturador, "57200000", FPagCompte(Nif), 1, "", "E", "N", IIf(Import2 = 0, Nothing, Import2))
                            End If
                            ' Only rows that were actually imported advance the line number within
                            ' the invoice.
                            NumPunts += 1
                        End If
                        c += 1
                    Loop
                End With
                ' The XML is written before Excel is closed and the file is moved, so an error
                ' while writing leaves the spreadsheet in place.
                DsDadesXls.WriteXml(rutines.getRutaAplExteriors() & "\G2Hermes" & IdEmpresa & ".XML")
                isExcelImport = True
                Llibre.Close(SaveChanges:=False)
                m_objExcel.Quit()
                m_objExcel = Nothing
                Llibre = Nothing
                ws = Nothing

                ' The workbook is moved into AnteriorsExcel and overwrites any file with the same
                ' name there. A failed move is ignored because the XML has already been produced.
                If Not My.Computer.FileSystem.DirectoryExists(rutines.getRutaAplExteriors() & "\AnteriorsExcel") Then My.Computer.FileSystem.CreateDirectory(rutines.getRutaAplExteriors() & "\AnteriorsExcel")
                Try
                    My.Computer.FileSystem.MoveFile(rutines.getRutaAplExteriors() & "\" & nomFitxerExcel, rutines.getRutaAplExteriors() & "\AnteriorsExcel\" & nomFitxerExcel, True)
                Catch ex As Exception
                End Try
            Catch ex As Exception
                ' Any error while reading rows or writing the XML shows the exception text, then
                ' closes the workbook without saving and quits Excel. No XML is written in that
                ' case.
                MessageBox.Show("S'ha produït un error al llegir l'excel '" & rutines.getRutaAplExteriors() & "\" & nomFitxerExcel & "'." & vbCrLf & ex.Message.ToString, "Error", MessageBoxButtons.OK)
                Llibre.Close(SaveChanges:=False)
                m_objExcel.Quit()
                m_objExcel = Nothing
                Llibre = Nothing
                ws = Nothing
            End Try
        End If
    End Sub


End Class
