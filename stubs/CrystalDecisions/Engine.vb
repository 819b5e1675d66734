' Stand-in for CrystalDecisions.CrystalReports.Engine (Crystal Reports). A report renderer is not
' rebuilt: a report keeps what the program gives it (the .rpt file name, the DataSet and the
' parameter values) and shows, prints or exports that plainly, as text. Printing goes to no device:
' PrintToPrinter writes the text to a file in the folder named by the appSettings key
' "CarpetaImpressio" of the program's .config (the temp folder when unset). Export writes the same
' text to the file of the export options, whatever the format chosen.
Imports System.ComponentModel
Imports System.Configuration
Imports System.IO
Imports System.Text
Imports CrystalDecisions.[Shared]

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits Component

        Private ReadOnly _parametres As New List(Of KeyValuePair(Of String, Object))
        Private _fileName As String = ""

        ''' <summary>Raised when the file name, the data or a parameter changes (the viewer redraws).</summary>
        Friend Event Canviat As EventHandler

        ''' <summary>Declared for the forms that handle it; nothing raises it (there is no report engine).</summary>
        Public Event InitReport As EventHandler

        Public Sub New()
        End Sub

        ''' <summary>Path of the .rpt layout; the file need not exist, nothing reads it.</summary>
        Public Property FileName As String
            Get
                Return _fileName
            End Get
            Set(ByVal value As String)
                _fileName = value
                RaiseEvent Canviat(Me, EventArgs.Empty)
            End Set
        End Property

        Public ReadOnly Property PrintOptions As New PrintOptions
        Public ReadOnly Property ExportOptions As New ExportOptions
        Public ReadOnly Property ReportDefinition As New ReportDefinition
        Public ReadOnly Property DataDefinition As New DataDefinition
        Public ReadOnly Property Database As New Database
        Public ReadOnly Property DataSourceConnections As New DataSourceConnections

        ''' <summary>The DataSet the report was given (its tables bind by name).</summary>
        Friend ReadOnly Property Dades As DataSet

        ''' <summary>Parameter values in the order they were set; a subreport's carry "[name] ".</summary>
        Friend ReadOnly Property Parametres As List(Of KeyValuePair(Of String, Object))
            Get
                Return _parametres
            End Get
        End Property

        Public Sub SetDataSource(ByVal dataSet As DataSet)
            _Dades = dataSet
            RaiseEvent Canviat(Me, EventArgs.Empty)
        End Sub

        Public Sub SetParameterValue(ByVal name As String, ByVal val As Object)
            DesaParametre(name, val)
        End Sub

        Public Sub SetParameterValue(ByVal name As String, ByVal val As Object, ByVal subreport As String)
            DesaParametre("[" & subreport & "] " & name, val)
        End Sub

        Private Sub DesaParametre(ByVal clau As String, ByVal val As Object)
            Dim i As Integer = _parametres.FindIndex(Function(p) p.Key = clau)
            Dim nou As New KeyValuePair(Of String, Object)(clau, val)
            If i >= 0 Then _parametres(i) = nou Else _parametres.Add(nou)
            RaiseEvent Canviat(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Writes what would be printed to a new text file in the print folder.</summary>
        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            Dim carpeta As String = ConfigurationManager.AppSettings("CarpetaImpressio")
            If String.IsNullOrEmpty(carpeta) Then carpeta = Path.GetTempPath()
            Directory.CreateDirectory(carpeta)
            Dim nom As String = Path.GetFileNameWithoutExtension(If(_fileName, ""))
            If nom = "" Then nom = Me.GetType().Name
            Dim fitxer As String = Path.Combine(carpeta, nom & "_" & DateTime.Now.ToString("yyyyMMdd_HHmmss_fff") & ".txt")
            Dim capçal As String = "Impressora: " & PrintOptions.PrinterName & vbCrLf &
                "Paper: " & PrintOptions.PaperSize.ToString() & ", " & PrintOptions.PaperSource.ToString() & vbCrLf &
                "Còpies: " & nCopies & If(collated, " (intercalades)", "") & ", pàgines " & startPageN & "-" & endPageN & vbCrLf
            File.WriteAllText(fitxer, capçal & TextInforme(), Encoding.UTF8)
        End Sub

        ''' <summary>Writes the report's text to the disk file of ExportOptions.</summary>
        Public Sub Export()
            Dim desti As DiskFileDestinationOptions = TryCast(ExportOptions.DestinationOptions, DiskFileDestinationOptions)
            If desti Is Nothing OrElse String.IsNullOrEmpty(desti.DiskFileName) Then
                Throw New InvalidOperationException("No export file name.")
            End If
            File.WriteAllText(desti.DiskFileName, TextInforme(), Encoding.UTF8)
        End Sub

        Public Sub Close()
            _parametres.Clear()
            _Dades = Nothing
        End Sub

        ''' <summary>The report as plain text: its file, its parameters and every table with rows.</summary>
        Friend Function TextInforme() As String
            Dim sb As New StringBuilder
            sb.AppendLine("Informe: " & _fileName)
            sb.AppendLine(TextParametres())
            If Dades IsNot Nothing Then
                For Each t As DataTable In Dades.Tables
                    If t.Rows.Count = 0 Then Continue For
                    sb.AppendLine("Taula " & t.TableName & " (" & t.Rows.Count & ")")
                    sb.AppendLine(String.Join(vbTab, t.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
                    For Each r As DataRow In t.Rows
                        If r.RowState = DataRowState.Deleted Then Continue For
                        sb.AppendLine(String.Join(vbTab, r.ItemArray.Select(Function(v) Convert.ToString(v))))
                    Next
                Next
            End If
            Return sb.ToString()
        End Function

        Friend Function TextParametres() As String
            Dim sb As New StringBuilder("Paràmetres:")
            For Each p In _parametres
                Dim valor As String
                If TypeOf p.Value Is Array AndAlso Not TypeOf p.Value Is String Then
                    valor = String.Join(", ", CType(p.Value, Array).Cast(Of Object).Select(Function(v) Convert.ToString(v)))
                Else
                    valor = Convert.ToString(p.Value)
                End If
                sb.Append(vbCrLf & "  " & p.Key & " = " & valor)
            Next
            Return sb.ToString()
        End Function

    End Class

    ''' <summary>Base of the generated ImpX wrappers over an embedded .rpt.</summary>
    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property ResourceName As String
        Public Overridable Property NewGenerator As Boolean
        Public Overridable Property FullResourceName As String
    End Class

    Public Class PrintOptions
        Public Property PrinterName As String = ""
        Public Property PaperSize As PaperSize
        Public Property PaperSource As PaperSource
    End Class

    ''' <summary>A section of a report layout; the stand-in loads no layout.</summary>
    Public Class Section
    End Class

    Public Class Sections
        ''' <summary>No layout is loaded, so no section is there.</summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                Return Nothing
            End Get
        End Property
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections As New Sections
    End Class

    Public Class ParameterFieldDefinitions
        ''' <summary>No layout is loaded, so no parameter definition is there.</summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As IParameterField
            Get
                Return Nothing
            End Get
        End Property
    End Class

    Public Class DataDefinition
        Public ReadOnly Property ParameterFields As New ParameterFieldDefinitions
    End Class

    ''' <summary>The report's database connection; the stand-in holds none.</summary>
    Public Class Database
        Implements IDisposable

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class DataSourceConnections
        Public Sub Clear()
        End Sub
    End Class

End Namespace
