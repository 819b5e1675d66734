' Stand-in for the COM object "Excel.Application" (Microsoft Excel), which CreateObject makes from
' this class through its ProgId when Excel.dll sits in the program's folder. Only the members the
' program calls late-bound are here; the .xls/.xlsx files are read and written by NPOI. There is no
' Excel window: while the application is Visible, each changed workbook is shown by saving a copy
' to the folder named by the appSettings key "CarpetaExcel" of the program's .config (the temp
' folder when unset) once the program is idle, and opening it with the desktop's program for it.
Imports System.Configuration
Imports System.IO
Imports System.Runtime.InteropServices
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel
Imports NPOI.XSSF.UserModel

Namespace Excel

    <ProgId("Excel.Application")>
    Public Class Application

        Private _visible As Boolean
        Private esperant As Boolean

        Public Sub New()
            _Workbooks = New Workbooks(Me)
        End Sub

        Public ReadOnly Property Workbooks As Workbooks

        ''' <summary>The workbook opened or added last.</summary>
        Friend Property ActiveWorkbook As Workbook

        ''' <summary>The active workbook's sheets, or one of them by 1-based index or name.</summary>
        Public ReadOnly Property Worksheets(Optional ByVal index As Object = Nothing) As Object
            Get
                If ActiveWorkbook Is Nothing Then Throw New InvalidOperationException("No workbook is open.")
                Return ActiveWorkbook.Worksheets(index)
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                If value Then Canviat()
            End Set
        End Property

        ''' <summary>A workbook changed: while visible, it is shown again when the program is idle.</summary>
        Friend Sub Canviat()
            If Not _visible OrElse esperant Then Return
            esperant = True
            AddHandler System.Windows.Forms.Application.Idle, AddressOf Mostra
        End Sub

        Private Sub Mostra(ByVal sender As Object, ByVal e As EventArgs)
            RemoveHandler System.Windows.Forms.Application.Idle, AddressOf Mostra
            esperant = False
            For Each llibre In Workbooks.Oberts
                llibre.Mostra()
            Next
        End Sub

        Public Sub Quit()
            For Each llibre In Workbooks.Oberts.ToList()
                llibre.Close(False)
            Next
        End Sub

        Friend Shared Function Carpeta() As String
            Dim c As String = ConfigurationManager.AppSettings("CarpetaExcel")
            If String.IsNullOrEmpty(c) Then c = Path.GetTempPath()
            Directory.CreateDirectory(c)
            Return c
        End Function

    End Class

    Public Class Workbooks

        Private ReadOnly app As Application
        Friend ReadOnly Oberts As New List(Of Workbook)

        Friend Sub New(ByVal app As Application)
            Me.app = app
        End Sub

        ''' <summary>Reads the file into memory (it is not kept open); nothing is written back to it.</summary>
        Public Function Open(ByVal Filename As String, Optional ByVal UpdateLinks As Object = Nothing, Optional ByVal [ReadOnly] As Object = Nothing) As Workbook
            Dim llibre As IWorkbook
            Using ms As New MemoryStream(File.ReadAllBytes(Filename))
                llibre = WorkbookFactory.Create(ms)
            End Using
            Return Afegeix(New Workbook(app, llibre, Path.GetFileName(Filename)))
        End Function

        ''' <summary>A new workbook with one sheet.</summary>
        Public Function Add(Optional ByVal Template As Object = Nothing) As Workbook
            Dim llibre As New XSSFWorkbook
            llibre.CreateSheet("Full1")
            Return Afegeix(New Workbook(app, llibre, "Llibre" & (Oberts.Count + 1) & ".xlsx"))
        End Function

        Private Function Afegeix(ByVal llibre As Workbook) As Workbook
            Oberts.Add(llibre)
            app.ActiveWorkbook = llibre
            app.Canviat()
            Return llibre
        End Function

        Friend Sub Tanca(ByVal llibre As Workbook)
            Oberts.Remove(llibre)
            If app.ActiveWorkbook Is llibre Then app.ActiveWorkbook = Oberts.LastOrDefault()
        End Sub

    End Class

    Public Class Workbook

        Private ReadOnly app As Application
        Friend ReadOnly Llibre As IWorkbook
        Private ReadOnly nom As String
        Private ReadOnly _sheets As Sheets
        Private ReadOnly estils As New Dictionary(Of String, ICellStyle)
        Private modificat As Boolean = True
        Private rutaMostrada As String

        Friend Sub New(ByVal app As Application, ByVal llibre As IWorkbook, ByVal nom As String)
            Me.app = app
            Me.Llibre = llibre
            Me.nom = nom
            _sheets = New Sheets(Me)
        End Sub

        ''' <summary>The sheets, or one of them by 1-based index or name.</summary>
        Public ReadOnly Property Worksheets(Optional ByVal index As Object = Nothing) As Object
            Get
                If index Is Nothing Then Return _sheets
                Return _sheets(index)
            End Get
        End Property

        Public Sub Close(Optional ByVal SaveChanges As Object = Nothing)
            app.Workbooks.Tanca(Me)
        End Sub

        Friend Sub Canviat()
            modificat = True
            app.Canviat()
        End Sub

        ''' <summary>The cell style of base with bold and/or a number format, one style per combination.</summary>
        Friend Function Estil(ByVal base As ICellStyle, ByVal negreta As Boolean?, ByVal format As String) As ICellStyle
            Dim font As IFont = base.GetFont(Llibre)
            Dim bold As Boolean = If(negreta, font.IsBold)
            Dim fmt As String = If(format, base.GetDataFormatString())
            Dim clau As String = base.Index & "|" & bold & "|" & fmt
            Dim estilNou As ICellStyle = Nothing
            If estils.TryGetValue(clau, estilNou) Then Return estilNou
            estilNou = Llibre.CreateCellStyle()
            estilNou.CloneStyleFrom(base)
            If bold <> font.IsBold Then
                Dim f As IFont = Llibre.CreateFont()
                f.FontName = font.FontName
                f.FontHeightInPoints = font.FontHeightInPoints
                f.IsBold = bold
                estilNou.SetFont(f)
            End If
            If fmt IsNot Nothing Then estilNou.DataFormat = Llibre.CreateDataFormat().GetFormat(fmt)
            estils(clau) = estilNou
            Return estilNou
        End Function

        ''' <summary>Saves a copy of the changed workbook to the Excel folder and opens it.</summary>
        Friend Sub Mostra()
            If Not modificat Then Return
            modificat = False
            If rutaMostrada Is Nothing Then
                rutaMostrada = Path.Combine(Application.Carpeta(), Path.GetFileNameWithoutExtension(nom) & "_" & DateTime.Now.ToString("yyyyMMdd_HHmmss_fff") & Path.GetExtension(nom))
            End If
            Using fs As New FileStream(rutaMostrada, FileMode.Create, FileAccess.Write)
                Llibre.Write(fs)
            End Using
            Try
                Process.Start(rutaMostrada)
            Catch ex As Exception
                ' No desktop program for spreadsheets: the copy stays in the folder.
            End Try
        End Sub

    End Class

    Public Class Sheets

        Private ReadOnly llibre As Workbook

        Friend Sub New(ByVal llibre As Workbook)
            Me.llibre = llibre
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Object) As Worksheet
            Get
                Dim full As ISheet
                If TypeOf index Is String Then
                    full = llibre.Llibre.GetSheet(CStr(index))
                Else
                    Dim i As Integer = CInt(index) - 1
                    full = If(i >= 0 AndAlso i < llibre.Llibre.NumberOfSheets, llibre.Llibre.GetSheetAt(i), Nothing)
                End If
                If full Is Nothing Then Throw New ArgumentException("No sheet " & Convert.ToString(index) & ".")
                Return New Worksheet(llibre, full)
            End Get
        End Property

        ''' <summary>A new sheet, put before the active one and made active.</summary>
        Public Function Add() As Worksheet
            Dim wb = llibre.Llibre
            Dim actiu As Integer = wb.ActiveSheetIndex
            Dim n As Integer = wb.NumberOfSheets + 1
            Do While wb.GetSheet("Full" & n) IsNot Nothing
                n += 1
            Loop
            Dim full As ISheet = wb.CreateSheet("Full" & n)
            wb.SetSheetOrder(full.SheetName, actiu)
            wb.SetActiveSheet(actiu)
            wb.SetSelectedTab(actiu)
            llibre.Canviat()
            Return New Worksheet(llibre, full)
        End Function

    End Class

    Public Class Worksheet

        Friend ReadOnly Llibre As Workbook
        Friend ReadOnly Full As ISheet

        Friend Sub New(ByVal llibre As Workbook, ByVal full As ISheet)
            Me.Llibre = llibre
            Me.Full = full
        End Sub

        Public Property Name As String
            Get
                Return Full.SheetName
            End Get
            Set(ByVal value As String)
                Llibre.Llibre.SetSheetName(Llibre.Llibre.GetSheetIndex(Full), value)
                Llibre.Canviat()
            End Set
        End Property

        ''' <summary>The cell at a 1-based row and column; assigning to it sets its value.</summary>
        Public Property Cells(ByVal RowIndex As Object, ByVal ColumnIndex As Object) As Object
            Get
                Return New Range(Me, CInt(RowIndex), CInt(ColumnIndex))
            End Get
            Set(ByVal value As Object)
                Dim r As New Range(Me, CInt(RowIndex), CInt(ColumnIndex))
                r.Value = value
            End Set
        End Property

        ''' <summary>A whole column, by 1-based index.</summary>
        Public ReadOnly Property Columns(ByVal index As Object) As Range
            Get
                Return New Range(Me, 0, CInt(index))
            End Get
        End Property

    End Class

    ''' <summary>One cell (row and column from 1), or a whole column (row 0).</summary>
    Public Class Range

        Private ReadOnly full As Worksheet
        Private ReadOnly fila As Integer
        Private ReadOnly columna As Integer

        Friend Sub New(ByVal full As Worksheet, ByVal fila As Integer, ByVal columna As Integer)
            Me.full = full
            Me.fila = fila
            Me.columna = columna
        End Sub

        Private Function Cel(ByVal crear As Boolean) As ICell
            Dim r As IRow = full.Full.GetRow(fila - 1)
            If r Is Nothing Then
                If Not crear Then Return Nothing
                r = full.Full.CreateRow(fila - 1)
            End If
            Dim c As ICell = r.GetCell(columna - 1)
            If c Is Nothing AndAlso crear Then c = r.CreateCell(columna - 1)
            Return c
        End Function

        ''' <summary>Number (Double), text, Boolean or Date as Excel gives them; Nothing for an empty cell.</summary>
        Public Property Value As Object
            Get
                Dim c As ICell = Cel(False)
                If c Is Nothing Then Return Nothing
                Dim tipus As CellType = If(c.CellType = CellType.Formula, c.CachedFormulaResultType, c.CellType)
                Select Case tipus
                    Case CellType.Numeric
                        If DateUtil.IsCellDateFormatted(c) Then Return c.DateCellValue
                        Return c.NumericCellValue
                    Case CellType.String
                        Return c.StringCellValue
                    Case CellType.Boolean
                        Return c.BooleanCellValue
                    Case Else
                        Return Nothing
                End Select
            End Get
            Set(ByVal value As Object)
                Dim c As ICell = Cel(True)
                If value Is Nothing OrElse TypeOf value Is DBNull Then
                    c.SetBlank()
                ElseIf TypeOf value Is String Then
                    ' A leading apostrophe keeps the rest as text, as typed in Excel.
                    Dim s As String = CStr(value)
                    c.SetCellValue(If(s.StartsWith("'"), s.Substring(1), s))
                ElseIf TypeOf value Is Boolean Then
                    c.SetCellValue(CBool(value))
                ElseIf TypeOf value Is Date Then
                    c.SetCellValue(CDate(value))
                    If Not DateUtil.IsCellDateFormatted(c) Then c.CellStyle = full.Llibre.Estil(c.CellStyle, Nothing, "dd/mm/yyyy")
                ElseIf IsNumeric(value) AndAlso Not TypeOf value Is Char Then
                    c.SetCellValue(Convert.ToDouble(value))
                Else
                    c.SetCellValue(Convert.ToString(value))
                End If
                full.Llibre.Canviat()
            End Set
        End Property

        Public ReadOnly Property Font As Font
            Get
                Return New Font(Me)
            End Get
        End Property

        Public WriteOnly Property NumberFormat As String
            Set(ByVal value As String)
                Dim c As ICell = Cel(True)
                c.CellStyle = full.Llibre.Estil(c.CellStyle, Nothing, value)
                full.Llibre.Canviat()
            End Set
        End Property

        Friend Sub PosaNegreta(ByVal negreta As Boolean)
            Dim c As ICell = Cel(True)
            c.CellStyle = full.Llibre.Estil(c.CellStyle, negreta, Nothing)
            full.Llibre.Canviat()
        End Sub

        ''' <summary>Widens the column (or the cell's column) to fit its contents.</summary>
        Public Sub Autofit()
            full.Full.AutoSizeColumn(columna - 1)
            full.Llibre.Canviat()
        End Sub

    End Class

    Public Class Font

        Private ReadOnly rang As Range

        Friend Sub New(ByVal rang As Range)
            Me.rang = rang
        End Sub

        Public WriteOnly Property Bold As Boolean
            Set(ByVal value As Boolean)
                rang.PosaNegreta(value)
            End Set
        End Property

    End Class

End Namespace
