Imports DataSetGeneral

''' <summary>
''' The data read from the spreadsheet G2HermesExcel: ImportacioExterior adds the rows by position
''' and writes them as G2Hermes&lt;IdEmpresa&gt;.xml, the layout that the import then reads.
''' LlibreMajor gets Venciment at run time, after these columns.
''' </summary>
Public Class DsDadesXls
    Inherits DataSet

    Public Sub New()
        DataSetName = "DsDadesXls"
        Tables.Add(New DsGeneral.Taula("PlaCompte", "Compte:String,Designacio:String,IdEmpresa:Int32,CentreCost:String"))
        Tables.Add(New DsGeneral.Taula("LlibreMajor", "Operacio:Int64,Apunt:Int32,Dates:String,Moneda:String,Canvi:String,Compte:String," &
                "Clau:String,Debit:String,EstatOperacio:String,Usuari:String,Credit:String,DataFactura:String,Concepte:String," &
                "DescCompte:String,Import:String,IdEmpresa:Int32,Document:String,BaseImponible:String,IGIValor:String"))
        Tables.Add(New DsGeneral.Taula("Venciment", "TipoFormato:String,IdEmpresa:Int32,Data:String,TipoRegistro:String,compte:String," &
                "DescCompte:String,TipoVencimiento:String,Operacio:Int64,Apunt:Int32,IndicadorAmplicacion:String,Xec:Int16,Clau:String," &
                "Concepte:String,Import:String,Debit:String,FechaFactura:String,CuentaTesoreria:String,FormaPagament:String," &
                "Divisa:Int64,Reserva:String,Moneda:String,IndicadorGenerado:String,Credit:String"))
    End Sub

    Public ReadOnly Property PlaCompte As DataTable
        Get
            Return Tables("PlaCompte")
        End Get
    End Property
    Public ReadOnly Property LlibreMajor As DataTable
        Get
            Return Tables("LlibreMajor")
        End Get
    End Property
    Public ReadOnly Property Venciment As DataTable
        Get
            Return Tables("Venciment")
        End Get
    End Property
End Class
