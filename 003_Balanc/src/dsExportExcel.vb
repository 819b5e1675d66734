''' <summary>
''' DataSet de l'exportació a Excel per centres de cost (ExecucioBalanc.exportExcelCentreCost):
''' dades té una fila per compte (i moneda) amb l'import total i un Import0..Import49 per grup de
''' centres de cost; CentreCostos té els centres (codi, designacio) en l'ordre de les columnes.
''' </summary>
Public Class dsExportExcel
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "dsExportExcel"
        Dim dades As DataTable = Me.Tables.Add("dades")
        dades.Columns.Add("compte", GetType(String))
        dades.Columns.Add("designacio", GetType(String))
        dades.Columns.Add("nomMoneda", GetType(String))
        dades.Columns.Add("Import", GetType(Double))
        For i As Integer = 0 To 49
            dades.Columns.Add("Import" & i, GetType(Double))
        Next
        Dim centres As DataTable = Me.Tables.Add("CentreCostos")
        centres.Columns.Add("codi", GetType(String))
        centres.Columns.Add("designacio", GetType(String))
    End Sub

    Public ReadOnly Property dades() As DataTable
        Get
            Return Me.Tables("dades")
        End Get
    End Property

    Public ReadOnly Property CentreCostos() As DataTable
        Get
            Return Me.Tables("CentreCostos")
        End Get
    End Property
End Class
