Option Strict Off
Option Explicit On

Imports System.Reflection

''' <summary>
''' Typed data set of the entry forms: the lines of major and opepredefi, due dates, concepts,
''' accounts, currencies, cost centres, month marks, banks and the selection of due dates.
''' Column order follows the tables, since rows are added by position (Rows.Add(valors)).
''' </summary>
<Global.System.ComponentModel.DesignerCategory("code"), Serializable()> _
Partial Public Class DsMajor
    Inherits Global.System.Data.DataSet

    Friend Const ColumnesMajor As String = "Operacio:Int64,Apunt:Int32,Dates,Moneda,Canvi:Double,Compte,Clau,Debit:Double,Venciment,EstatOperacio,Usuari,Credit:Double,NomExercici,CentreCost,id:Int32,Concepte,Conciliat,DescCompte,Import:Double,IdEmpresa:Int32,ContConci:Int32,NumAmortitzacio:Int64,Document,ImportMultiM:Decimal,IGIValor:Double,BaseImponible:Double"
    Friend Const ColumnesOpePredefi As String = "Operacio:Int64,Apunt:Int32,Dates,DataMax,Moneda,Canvi:Double,Compte,Clau,Debit:Double,Venciment,EstatOperacio,Usuari,Credit:Double,NomExercici,CentreCost,id:Int32,Concepte,Conciliat,DescCompte,Import:Double,IdEmpresa:Int32,IGIValor:Double,BaseImponible:Double"
    Friend Const ColumnesPlaCompte As String = "Compte:Int64,Designacio,CompteSuperior:Int64,Multi:Int16,Actiu,Adreca,Poblacio,Banc,NRT,NomExercici,IdEmpresa:Int32"
    Friend Const ColumnesMoneda As String = "id:Int64,Simbol,NomMoneda,Valor:Double,DataActuaVal:DateTime,GeneraDivisa,IdEmpresa:Int32,NomExercici"
    Friend Const ColumnesVenciment As String = "id:Int64,compte,Data,Operacio:Int64,Apunt:Int32,Concepte,Debit:Double,Credit:Double,Xec:Int16,Clau,DescCompte,Divisa:Int64,Import:Double,IdEmpresa:Int32,FormaPagament:Int32,NumXec,NomExercici"
    Friend Const ColumnesMesos As String = "Operacio:Int64,Gener:Int16,Febrer:Int16,Marc:Int16,Abril:Int16,Maig:Int16,Juny:Int16,Juliol:Int16,Agost:Int16,Setembre:Int16,Octubre:Int16,Novembre:Int16,Desembre:Int16,IdEmpresa:Int64,Ano:Int64,NomExercici"

    Public ReadOnly Property LlibreMajor As New LlibreMajorDataTable()
    Public ReadOnly Property OpePredefi As New TaulaTipada(Of DataRow)("OpePredefi", ColumnesOpePredefi)
    Public ReadOnly Property Venciments As New TaulaTipada(Of DataRow)("Venciments", ColumnesVenciment)
    Public ReadOnly Property Conceptes As New ConceptesDataTable()
    Public ReadOnly Property OperacionsMajor As New TaulaTipada(Of DataRow)("OperacionsMajor", "Operacio:Int64,IdEmpresa:Int32,EstatOperacio,Usuari,Dates,DataMax")
    Public ReadOnly Property placompte As New PlaCompteDataTable("placompte")
    Public ReadOnly Property PlaCompteTemp As New PlaCompteDataTable("PlaCompteTemp")
    Public ReadOnly Property CentreCost As New TaulaTipada(Of DataRow)("CentreCost", "")
    Public ReadOnly Property MarcaOpePredefi As New TaulaTipada(Of DataRow)("MarcaOpePredefi", ColumnesMesos)
    Public ReadOnly Property Divises As New DivisesDataTable("Divises")
    Public ReadOnly Property Divises2 As New DivisesDataTable("Divises2")
    Public ReadOnly Property Usuaris As New TaulaTipada(Of DataRow)("Usuaris", "")
    Public ReadOnly Property Emp As New TaulaTipada(Of DataRow)("Emp", "")
    Public ReadOnly Property SeleccioVenciments As New TaulaTipada(Of DataRow)("SeleccioVenciments", ColumnesVenciment & ",Seleccio:Boolean")
    Public ReadOnly Property Bancs As New TaulaTipada(Of DataRow)("Bancs", "CodiBanc:Int64,NomBanc,IdEmpresa:Int32,ComptePlaCompte,Perdefecte:Int16,despeses:Decimal,IGI:Int16")

    Public Sub New()
        DataSetName = "DsMajor"
        Tables.AddRange(New DataTable() {LlibreMajor, OpePredefi, Venciments, Conceptes, OperacionsMajor, placompte, PlaCompteTemp, CentreCost, _
                                         MarcaOpePredefi, Divises, Divises2, Usuaris, Emp, SeleccioVenciments, Bancs})
    End Sub

    Partial Public Class LlibreMajorDataTable
        Inherits TaulaTipada(Of LlibreMajorRow)
        Public Sub New()
            MyBase.New("LlibreMajor", ColumnesMajor)
        End Sub
    End Class

    Partial Public Class LlibreMajorRow
        Inherits Global.System.Data.DataRow
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class ConceptesDataTable
        Inherits TaulaTipada(Of ConceptesRow)
        Public Sub New()
            MyBase.New("Conceptes", "Clau,Concepte,Tipus:Int64,Compte,Cadena,Venciment:Int64,Diari,Imports:Double,Obligatori:Int16,ConceptePare,IGIValor:Double,IdEmpresa:Int32,NomExercici,id:Int64", "Clau")
        End Sub
        Public Function FindByClau(ByVal Clau As String) As ConceptesRow
            Return CType(Rows.Find(Clau), ConceptesRow)
        End Function
    End Class

    Partial Public Class ConceptesRow
        Inherits Global.System.Data.DataRow
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
        Public Property Concepte() As String
            Get
                Return CType(Me("Concepte"), String)
            End Get
            Set(ByVal value As String)
                Me("Concepte") = value
            End Set
        End Property
    End Class

    Partial Public Class PlaCompteDataTable
        Inherits TaulaTipada(Of placompteRow)
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal nom As String)
            MyBase.New(nom, ColumnesPlaCompte, "Compte")
        End Sub
        Public Function FindByCompte(ByVal Compte As Long) As placompteRow
            Return CType(Rows.Find(Compte), placompteRow)
        End Function
    End Class

    Partial Public Class placompteRow
        Inherits Global.System.Data.DataRow
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
        Public Property Compte() As Long
            Get
                Return CType(Me("Compte"), Long)
            End Get
            Set(ByVal value As Long)
                Me("Compte") = value
            End Set
        End Property
        Public Property Designacio() As String
            Get
                Return CType(Me("Designacio"), String)
            End Get
            Set(ByVal value As String)
                Me("Designacio") = value
            End Set
        End Property
    End Class

    Partial Public Class DivisesDataTable
        Inherits TaulaTipada(Of DataRow)
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal nom As String)
            MyBase.New(nom, ColumnesMoneda, "id")
        End Sub
        Public Function FindByid(ByVal id As Long) As DataRow
            Return Rows.Find(id)
        End Function
    End Class
End Class

''' <summary>
''' A typed table built from a column list "Nom:Tipus,..." (Tipus a System type, String when left
''' out), with an optional key for Rows.Find. Its XColumn fields are bound to the columns by name.
''' </summary>
<Global.System.ComponentModel.DesignerCategory("code"), Serializable()> _
Public Class TaulaTipada(Of TRow As DataRow)
    Inherits Global.System.Data.TypedTableBase(Of TRow)

    Public Sub New()
    End Sub

    Public Sub New(ByVal nom As String, ByVal columnes As String, Optional ByVal clau As String = Nothing)
        TableName = nom
        For Each c As String In columnes.Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries)
            Dim p() As String = c.Split(":"c)
            Columns.Add(p(0), If(p.Length > 1, Type.GetType("System." & p(1)), GetType(String)))
        Next
        If clau IsNot Nothing Then PrimaryKey = New DataColumn() {Columns(clau)}
        LligaColumnes(Me)
    End Sub

    Default Public ReadOnly Property Item(ByVal index As Integer) As TRow
        Get
            Return CType(Rows(index), TRow)
        End Get
    End Property

    Public Overrides Function Clone() As DataTable
        Dim t As DataTable = MyBase.Clone()
        LligaColumnes(t)
        Return t
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return CType(Activator.CreateInstance(GetType(TRow), BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic, Nothing, New Object() {builder}, Nothing), DataRow)
    End Function

    Protected Overrides Function GetRowType() As Type
        Return GetType(TRow)
    End Function

    ''' <summary>Sets each DataColumn field named XColumn of the table to its column X.</summary>
    Friend Shared Sub LligaColumnes(ByVal t As DataTable)
        For Each f As FieldInfo In t.GetType().GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
            If f.FieldType Is GetType(DataColumn) AndAlso f.Name.EndsWith("Column") Then f.SetValue(t, t.Columns(f.Name.Substring(0, f.Name.Length - 6)))
        Next
    End Sub
End Class
