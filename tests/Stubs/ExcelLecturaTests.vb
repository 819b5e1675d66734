Imports System.IO
Imports NPOI.SS.UserModel
Imports NUnit.Framework

Namespace Stubs

    ''' <summary>
    ''' The G2HermesExcel import (011 ImportacioExterior) reads the spreadsheet through
    ''' CreateObject("Excel.Application"): these read a file written by NPOI the way it does.
    ''' </summary>
    <TestFixture>
    Public Class ExcelLecturaTests

        Private carpeta As String

        <SetUp>
        Public Sub Prepara()
            ' A fresh GUID folder for each case, so the .xls and .xlsx runs never share a file.
            carpeta = Path.Combine(Path.GetTempPath(), "hg_excel_" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(carpeta)
        End Sub

        <TearDown>
        Public Sub Neteja()
            ' The recursive delete also removes the file renamed to ".llegit".
            Directory.Delete(carpeta, True)
        End Sub

        Private Function CreaFitxer(ByVal extensio As String) As String
            ' ".xls" gets the binary HSSF workbook and anything else XSSF; the cast gives both
            ' branches of If the IWorkbook type.
            Dim llibre As IWorkbook = If(extensio = ".xls", CType(New NPOI.HSSF.UserModel.HSSFWorkbook, IWorkbook), New NPOI.XSSF.UserModel.XSSFWorkbook)
            Dim full = llibre.CreateSheet("HermesG2")
            Dim data = llibre.CreateCellStyle()
            ' The date style stores the cell as a formatted date, read back as a date for Format.
            data.DataFormat = llibre.CreateDataFormat().GetFormat("dd/mm/yyyy")
            ' Row 0 is a header with only "Compte" in column C; the reader starts on the next row.
            full.CreateRow(0).CreateCell(2).SetCellValue("Compte")
            Dim fila = full.CreateRow(1)
            ' Data row: A = 15, B = the date, C = the account as text, F = 121.5, H = "-100" as
            ' text, with G left empty.
            fila.CreateCell(0).SetCellValue(15)
            fila.CreateCell(1).SetCellValue(New Date(2024, 3, 5))
            fila.GetCell(1).CellStyle = data
            fila.CreateCell(2).SetCellValue("43000001")
            fila.CreateCell(5).SetCellValue(121.5)
            fila.CreateCell(7).SetCellValue("-100")
            fila = full.CreateRow(2)
            ' The second row has only C and G, so the other fields read empty and its line starts
            ' with "||".
            fila.CreateCell(2).SetCellValue("47200000")
            fila.CreateCell(6).SetCellValue(21)
            Dim ruta = Path.Combine(carpeta, "G2HermesExcel" & extensio)
            Using fs As New FileStream(ruta, FileMode.Create)
                llibre.Write(fs)
            End Using
            Return ruta
        End Function

        <TestCase(".xlsx")>
        <TestCase(".xls")>
        Public Sub LlegeixFullCelaACela_IAllibera(ByVal extensio As String)
            Dim ruta = CreaFitxer(extensio)

            Dim m_objExcel = CreateObject("Excel.Application")
            Dim Llibre = m_objExcel.Workbooks.Open(ruta)
            Dim ws = m_objExcel.Worksheets(1)
            Dim files As New List(Of String)
            ' Excel's rows and columns are 1-based, so row 2 is the first data row and column 3
            ' holds the account.
            Dim c As Integer = 2
            ' Reading stops at the first row whose account cell is empty, here row 4.
            Do While ws.Cells(c, 3).Value <> Nothing
                ' Formatting an empty date cell gives "", as the second expected line shows.
                files.Add(ws.Cells(c, 1).Value & "|" & Format(ws.Cells(c, 2).Value, "dd/MM/yyyy") & "|" & ws.Cells(c, 3).Value &
                          "|" & ws.Cells(c, 6).Value & "|" & ws.Cells(c, 7).Value & "|" & ws.Cells(c, 8).Value)
                c += 1
            Loop
            Llibre.Close(SaveChanges:=False)
            m_objExcel.Quit()

            ' "121,5" shows the number joined into the string under the decimal-comma culture.
            Assert.AreEqual({"15|05/03/2024|43000001|121,5||-100", "||47200000||21|"}, files.ToArray())
            ' Numeric cells come back as Double, not as text.
            Assert.IsInstanceOf(Of Double)(ws.Cells(2, 6).Value)
            Assert.IsNull(ws.Cells(3, 1).Value)
            ' The job moves the spreadsheet to AnteriorsExcel once it is read.
            File.Move(ruta, ruta & ".llegit")
        End Sub

    End Class

End Namespace
