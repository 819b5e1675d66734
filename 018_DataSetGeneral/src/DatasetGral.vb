''' <summary>
''' The typed DataSet that the parts share. The forms fill its tables with a MySqlDataAdapter
''' (Fill(ds, "Taula")). Each table declares the columns that the code reads by name, binds, adds by
''' position or copies between two instances, with the database's names, order and types; Fill adds
''' the query's other columns after them.
''' </summary>
Partial Public Class DatasetGral
    Inherits DataSet

    ''' <summary>
    ''' Registers the 20 typed tables once. Each constructor sets its own TableName, which the
    ''' properties below use as the lookup key. Fill(ds, "Taula") fills the instance already
    ''' registered under that name, so the declared columns and types come before any extra query
    ''' columns.
    ''' </summary>
    Public Sub New()
        DataSetName = "DatasetGral"
        Tables.AddRange(New DataTable() {New AmortitzacionsDataTable, New BalancDataTable, New BalancAP9DataTable,
            New BancsDataTable, New CentreCostDataTable, New ConceptesDataTable, New ConfiguracioDataTable,
            New EmpresesDataTable, New EquivalMonedesDataTable, New ExercicisDataTable,
            New FitxersOperacionsDataTable, New LlibreMajorDataTable, New LlistatAplExteriorsDataTable,
            New MarcaAmortitzacionsDataTable, New MonedaDataTable, New OpcionsMenuDataTable,
            New PeriodesDataTable, New PlaCompteDataTable, New ResumAmortitzacioDataTable,
            New VencimentDataTable})
    End Sub

    Public ReadOnly Property Amortitzacions As AmortitzacionsDataTable
        Get
            ' The narrowing conversion succeeds because the constructor placed an instance of
            ' exactly this class under this name. Renaming a table in its constructor without
            ' changing this string returns Nothing.
            Return Tables("Amortitzacions")
        End Get
    End Property
    Public ReadOnly Property Balanc As BalancDataTable
        Get
            Return Tables("Balanc")
        End Get
    End Property
    Public ReadOnly Property BalancAP9 As BalancAP9DataTable
        Get
            Return Tables("BalancAP9")
        End Get
    End Property
    Public ReadOnly Property Bancs As BancsDataTable
        Get
            Return Tables("Bancs")
        End Get
    End Property
    Public ReadOnly Property CentreCost As CentreCostDataTable
        Get
            Return Tables("CentreCost")
        End Get
    End Property
    Public ReadOnly Property Conceptes As ConceptesDataTable
        Get
            Return Tables("Conceptes")
        End Get
    End Property
    Public ReadOnly Property Configuracio As ConfiguracioDataTable
        Get
            Return Tables("Configuracio")
        End Get
    End Property
    Public ReadOnly Property Empreses As EmpresesDataTable
        Get
            Return Tables("Empreses")
        End Get
    End Property
    Public ReadOnly Property EquivalMonedes As EquivalMonedesDataTable
        Get
            Return Tables("EquivalMonedes")
        End Get
    End Property
    Public ReadOnly Property Exercicis As ExercicisDataTable
        Get
            Return Tables("Exercicis")
        End Get
    End Property
    Public ReadOnly Property FitxersOperacions As FitxersOperacionsDataTable
        Get
            Return Tables("FitxersOperacions")
        End Get
    End Property
    Public ReadOnly Property LlibreMajor As LlibreMajorDataTable
        Get
            Return Tables("LlibreMajor")
        End Get
    End Property
    Public ReadOnly Property LlistatAplExteriors As LlistatAplExteriorsDataTable
        Get
            Return Tables("LlistatAplExteriors")
        End Get
    End Property
    Public ReadOnly Property MarcaAmortitzacions As MarcaAmortitzacionsDataTable
        Get
            Return Tables("MarcaAmortitzacions")
        End Get
    End Property
    Public ReadOnly Property Moneda As MonedaDataTable
        Get
            Return Tables("Moneda")
        End Get
    End Property
    Public ReadOnly Property OpcionsMenu As OpcionsMenuDataTable
        Get
            Return Tables("OpcionsMenu")
        End Get
    End Property
    Public ReadOnly Property Periodes As PeriodesDataTable
        Get
            Return Tables("Periodes")
        End Get
    End Property
    Public ReadOnly Property PlaCompte As PlaCompteDataTable
        Get
            Return Tables("PlaCompte")
        End Get
    End Property
    Public ReadOnly Property ResumAmortitzacio As ResumAmortitzacioDataTable
        Get
            Return Tables("ResumAmortitzacio")
        End Get
    End Property
    Public ReadOnly Property Venciment As VencimentDataTable
        Get
            Return Tables("Venciment")
        End Get
    End Property

    ''' <summary>
    ''' Base of the tables: the columns come as "Name:Type" pairs, Type being a System type.
    ''' </summary>
    Public MustInherit Class TaulaGral(Of TRow As DataRow)
        Inherits TypedTableBase(Of TRow)

        ''' <summary>
        ''' Parses a comma-separated list of "Name:Type" pairs in order. For example,
        ''' "id:Int32,Balanc:String" adds id as Int32, then Balanc as String. An empty spec adds no
        ''' columns, so Fill creates them all from the query. Column names therefore cannot contain
        ''' commas or colons.
        ''' </summary>
        Protected Sub New(ByVal nom As String, ByVal columnes As String)
            TableName = nom
            If columnes <> "" Then
                For Each columna As String In columnes.Split(","c)
                    Dim parts() As String = columna.Split(":"c)
                    ' Type.GetType receives a name with no assembly, which resolves the core types
                    ' used here (Int16, Int32, Int64, Double, String, Boolean, DateTime). Fill
                    ' converts incoming values to these types.
                    Columns.Add(parts(0), Type.GetType("System." & parts(1)))
                Next
            End If
        End Sub

        ''' <summary>
        ''' Gives the same number as Rows.Count.
        ''' </summary>
        Public ReadOnly Property Count As Integer
            Get
                Return Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Sets a one-column key. The Find methods rely on it through Rows.Find. Adding a second
        ''' row with the same key value throws a ConstraintException. Fill matches incoming rows on
        ''' the key and updates them instead of appending duplicates.
        ''' </summary>
        Protected Sub ClauPrimaria(ByVal columna As String)
            PrimaryKey = New DataColumn() {Columns(columna)}
        End Sub

        ''' <summary>
        ''' Together with the NewRowFromBuilder overrides, this makes NewRow and Fill create TRow
        ''' instances, so the typed row properties can be used on filled rows.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(TRow)
        End Function
    End Class

    ''' <summary>
    ''' Table amortitzacions: one row per entry line, so an asset number has several rows and
    ''' FindByNumAmortitzacio returns its first one.
    ''' </summary>
    Public Class AmortitzacionsDataTable
        Inherits TaulaGral(Of DataRow)
        Public Sub New()
            ' Declared order and types follow the database, so the columns that Fill adds from the
            ' query come after these.
            MyBase.New("Amortitzacions", "NumAmortitzacio:Int64,Apunt:Int32,Dates:String,DataMax:String,Moneda:String,Canvi:Double," &
                "Compte:String,Clau:String,Debit:Double,Venciment:String,EstatOperacio:String,Usuari:String,Credit:Double," &
                "NomExercici:String,CentreCost:String,id:Int32,Concepte:String,Conciliat:String,DescCompte:String,Imports:Double," &
                "IdEmpresa:Int64,Descriptiu:String,Periode:Int32,Tipus:Int32,QuantitatMesos:Int32,CuotaMensual:Double," &
                "DataCompra:DateTime,Valor:Double,ImportCompra:Double,CompteAmortitzacio:Int64,DescCompteAmortitzacio:String," &
                "CompteImmobilitzat:Int64,DescCompteImmobilitzat:String,Parada:Int16,Comentari:String")
        End Sub
        Public Function FindByNumAmortitzacio(ByVal NumAmortitzacio As Long) As DataRow
            ' The number is put into the filter unquoted, which works for any Long, negative
            ' values included. Nothing comes back when no row matches.
            Dim files() As DataRow = [Select]("NumAmortitzacio=" & NumAmortitzacio)
            If files.Length > 0 Then Return files(0)
            Return Nothing
        End Function
    End Class

    Public Class BalancDataTable
        Inherits TaulaGral(Of DataRow)
        Public Sub New()
            MyBase.New("Balanc", "id:Int32,Balanc:String")
        End Sub
    End Class

    Public Class BalancAP9DataTable
        Inherits TaulaGral(Of DataRow)
        Public Sub New()
            MyBase.New("BalancAP9", "NomExercici:String")
        End Sub
    End Class

    Public Class BancsDataTable
        Inherits TaulaGral(Of DataRow)
        Public Sub New()
            MyBase.New("Bancs", "CodiBanc:Int64,IdEmpresa:Int64,PerDefecte:Boolean,Despeses:Double")
            ' A row added without this value gets False instead of DBNull, so reading it as
            ' Boolean does not fail.
            Columns("PerDefecte").DefaultValue = False
        End Sub
    End Class

    ''' <summary>Table centrecostos.</summary>
    Public Class CentreCostDataTable
        Inherits TaulaGral(Of CentreCostRow)
        Public Sub New()
            MyBase.New("CentreCost", "Codi:String,Designacio:String")
        End Sub
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Without this override the table would create plain DataRow objects, and casting them
            ' to CentreCostRow would fail.
            Return New CentreCostRow(builder)
        End Function
    End Class

    Public Class CentreCostRow
        Inherits DataRow
        ''' <summary>
        ''' Friend, so rows come only from the table through its row builder.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub
        Public ReadOnly Property Codi As String
            Get
                ' CType on a DBNull value throws an InvalidCastException, so these getters need
                ' non-null columns.
                Return CType(Me("Codi"), String)
            End Get
        End Property
        Public ReadOnly Property Designacio As String
            Get
                Return CType(Me("Designacio"), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Table concepte, with all its columns: 014 DuplicacioDades copies the ItemArray of a filled
    ''' instance into an instance that is never filled.
    ''' </summary>
    Public Class ConceptesDataTable
        Inherits TaulaGral(Of ConceptesRow)
        Public Sub New()
            ' A copied ItemArray is assigned by position, so this list must match the query's
            ' columns in number and order. An array longer than the column count throws.
            MyBase.New("Conceptes", "Clau:String,Concepte:String,Tipus:Int64,Compte:String,Cadena:String,Venciment:Int64," &
                "Diari:Int32,Imports:Double,Obligatori:Int16,ConceptePare:String,IdEmpresa:Int32,id:Int64,NomExercici:String,IGIValor:Double")
            ' Clau is the key. DataSet string comparisons ignore case by default, so "ab" and "AB"
            ' count as the same key.
            ClauPrimaria("Clau")
        End Sub
        Public Function FindByClau(ByVal Clau As String) As ConceptesRow
            ' Returns Nothing when no row has this Clau. The cast to ConceptesRow holds because
            ' NewRowFromBuilder creates that class.
            Return Rows.Find(Clau)
        End Function
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ConceptesRow(builder)
        End Function
    End Class

    Public Class ConceptesRow
        Inherits DataRow
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub
        Public ReadOnly Property Concepte As String
            Get
                Return CType(Me("Concepte"), String)
            End Get
        End Property
        Public ReadOnly Property Tipus As Long
            Get
                ' Tipus and Venciment are Int64 columns, so the unboxing CType matches. A DBNull
                ' value throws here.
                Return CType(Me("Tipus"), Long)
            End Get
        End Property
        Public ReadOnly Property Venciment As Long
            Get
                Return CType(Me("Venciment"), Long)
            End Get
        End Property
    End Class

    Public Class ConfiguracioDataTable
        Inherits TaulaGral(Of DataRow)
        Public Sub New()
            ' Only this column's type is fixed. Fill converts the query value to Int16, so a value
            ' outside that range fails during the fill.
            MyBase.New("Configuracio", "CentreCost:Int16")
        End Sub
    End Class

    Public Class EmpresesDataTable
        Inherits TaulaGral(Of DataRow)
        Public Sub New()
            MyBase.New("Empreses", "Codi_Empresa:Int32")
        End Sub
    End Class

    ''' <summary>Table equivalmonedes: no column is named by the code.</summary>
    Public Class EquivalMonedesDataTable
        Inherits TaulaGral(Of DataRow)
        Public Sub New()
            ' No declared columns: every column comes from the query that fills it.
            MyBase.New("EquivalMonedes", "")
        End Sub
    End Class

    ''' <summary>Table exercicis; 014 MantenimentExercicis adds rows by position with no IdExercici.</summary>
    Public Class ExercicisDataTable
        Inherits TaulaGral(Of ExercicisRow)
        Public Sub New()
            MyBase.New("Exercicis", "IdExercici:Int64,IdEmpresa:Int64,DataInici:DateTime,DataFinal:DateTime,EstatExercici:String,Tipus:String,NomExercici:String")
            ' Auto-increment gives rows added by position without IdExercici a generated value, so
            ' the primary key set next never receives a null. The default seed is 0 with step 1.
            Columns("IdExercici").AutoIncrement = True
            ClauPrimaria("IdExercici")
        End Sub
        Public Function FindByIdExercici(ByVal IdExercici As Long) As ExercicisRow
            ' Returns Nothing when no row has this IdExercici.
            Return Rows.Find(IdExercici)
        End Function
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ExercicisRow(builder)
        End Function
    End Class

    Public Class ExercicisRow
        Inherits DataRow
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub
        Public ReadOnly Property IdExercici As Long
            Get
                Return CType(Me("IdExercici"), Long)
            End Get
        End Property
        Public ReadOnly Property DataInici As Date
            Get
                ' DataInici and DataFinal are DateTime columns, unlike the String Dates columns of
                ' the ledger tables, so they unbox directly to Date.
                Return CType(Me("DataInici"), Date)
            End Get
        End Property
        Public ReadOnly Property DataFinal As Date
            Get
                Return CType(Me("DataFinal"), Date)
            End Get
        End Property
        Public ReadOnly Property NomExercici As String
            Get
                Return CType(Me("NomExercici"), String)
            End Get
        End Property
    End Class

    ''' <summary>Table fitxersoperacions; 005 adds rows by position.</summary>
    Public Class FitxersOperacionsDataTable
        Inherits TaulaGral(Of DataRow)
        Public Sub New()
            ' Rows added by position fill id, Operacio, NomFitxer, RutaFitxer, IdEmpresa and
            ' NomExercici in this order.
            MyBase.New("FitxersOperacions", "id:Int64,Operacio:Int64,NomFitxer:String,RutaFitxer:String,IdEmpresa:Int64,NomExercici:String")
        End Sub
    End Class

    ''' <summary>Table major; 014 Tancament adds rows by position (the first 21 columns).</summary>
    Public Class LlibreMajorDataTable
        Inherits TaulaGral(Of DataRow)
        Public Sub New()
            ' The first 21 columns run from Operacio through ContConci and take positional values
            ' in exactly this order. Inserting a column before ContConci shifts every later value.
            ' Dates and Venciment are String, so sorting on them compares text.
            MyBase.New("LlibreMajor", "Operacio:Int64,Apunt:Int32,Dates:String,Moneda:String,Canvi:Double,Compte:String,Clau:String," &
                "Debit:Double,Venciment:String,EstatOperacio:String,Usuari:String,Credit:Double,NomExercici:String,CentreCost:String," &
                "id:Int32,Concepte:String,Conciliat:String,DescCompte:String,Import:Double,IdEmpresa:Int32,ContConci:Int32,NumAmortitzacio:Int64")
        End Sub
    End Class

    ''' <summary>External applications listed in 013 ProgConfig (CBAplExt).</summary>
    Public Class LlistatAplExteriorsDataTable
        Inherits TaulaGral(Of DataRow)
        Public Sub New()
            ' Declared so the Id and NomAplicacio columns exist with fixed types even before any
            ' Fill.
            MyBase.New("LlistatAplExteriors", "Id:Int32,NomAplicacio:String")
        End Sub
    End Class

    ''' <summary>Table marcaamortitzacions, all columns: 002 shows and counts them by name.</summary>
    Public Class MarcaAmortitzacionsDataTable
        Inherits TaulaGral(Of DataRow)
        Public Sub New()
            ' Gener through Desembre are twelve Int16 columns in calendar order, followed by the
            ' keys IdEmpresa, Ano and NomExercici.
            MyBase.New("MarcaAmortitzacions", "NumAmortitzacio:Int64,Gener:Int16,Febrer:Int16,Marc:Int16,Abril:Int16,Maig:Int16,Juny:Int16," &
                "Juliol:Int16,Agost:Int16,Setembre:Int16,Octubre:Int16,Novembre:Int16,Desembre:Int16,IdEmpresa:Int64,Ano:Int64,NomExercici:String")
        End Sub
    End Class

    ''' <summary>Table moneda of one company and year, so id is its key.</summary>
    Public Class MonedaDataTable
        Inherits TaulaGral(Of DataRow)
        Public Sub New()
            MyBase.New("Moneda", "id:Int64,NomMoneda:String,Valor:Double")
            ' id is unique only within one company and year. The table must therefore hold a
            ' single company and year, or Fill merges rows from different ones under the same key.
            ClauPrimaria("id")
        End Sub
        Public Function FindByid(ByVal id As Long) As DataRow
            ' Returns Nothing when no row has this id.
            Return Rows.Find(id)
        End Function
    End Class

    Public Class OpcionsMenuDataTable
        Inherits TaulaGral(Of DataRow)
        Public Sub New()
            MyBase.New("OpcionsMenu", "IdOpc:Int32")
        End Sub
    End Class

    Public Class PeriodesDataTable
        Inherits TaulaGral(Of DataRow)
        Public Sub New()
            MyBase.New("Periodes", "IdEmpresa:Int64,NomExercici:String,DataInici:DateTime,DataFinal:DateTime")
        End Sub
    End Class

    ''' <summary>Table placompte of one company and year, so Compte is its key.</summary>
    Public Class PlaCompteDataTable
        Inherits TaulaGral(Of PlaCompteRow)
        Public Sub New()
            MyBase.New("PlaCompte", "Compte:Int64,Designacio:String,CompteSuperior:Int64")
            ' Compte is an Int64 key, so FindByCompte takes a number, not the account as text. The
            ' table must hold a single company and year for this key to stay unique.
            ClauPrimaria("Compte")
        End Sub
        Public Function FindByCompte(ByVal Compte As Long) As PlaCompteRow
            ' Returns Nothing when the account is not loaded.
            Return Rows.Find(Compte)
        End Function
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New PlaCompteRow(builder)
        End Function
    End Class

    Public Class PlaCompteRow
        Inherits DataRow
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub
        Public ReadOnly Property Compte As Long
            Get
                ' A DBNull in Compte or Designacio makes these getters throw an
                ' InvalidCastException.
                Return CType(Me("Compte"), Long)
            End Get
        End Property
        Public ReadOnly Property Designacio As String
            Get
                Return CType(Me("Designacio"), String)
            End Get
        End Property
    End Class

    ''' <summary>Summary of one asset shown and printed by 002; rows are added by position.</summary>
    Public Class ResumAmortitzacioDataTable
        Inherits TaulaGral(Of DataRow)
        Public Sub New()
            ' Rows are added by position, so the 18 values must follow this order, from
            ' NumAmortitzacio through DescCompteImmobilitzat. DataIni and DataFi are String, while
            ' DataCompra is DateTime.
            MyBase.New("ResumAmortitzacio", "NumAmortitzacio:Int64,DataIni:String,DataFi:String,ImportIni:Double,NumMesos:Int32," &
                "ImportAmortitzat:Double,MesosAmortitzats:Int32,ImportPendent:Double,MesosPendents:Int32,Id:Int32,ImportCompra:Double," &
                "DataCompra:DateTime,CompteAmortitzacio:Int64,DescCompteAmortitzacio:String,Descriptiu:String,CuotaMensual:Double," &
                "CompteImmobilitzat:Int64,DescCompteImmobilitzat:String")
        End Sub
    End Class

    Public Class VencimentDataTable
        Inherits TaulaGral(Of DataRow)
        Public Sub New()
            ' Data is String here, so sorting or filtering on it compares text, not dates. Apunt
            ' is also String, unlike the Int32 Apunt of the ledger tables.
            MyBase.New("Venciment", "id:Int64,compte:Int64,Data:String,Operacio:Int64,Apunt:String,Concepte:String,Debit:Double,Credit:Double,Xec:Int16," &
                "Clau:String,DescCompte:String,Divisa:Int64,Import:Double,IdEmpresa:Int32,FormaPagament:Int32,NumXec:String")
        End Sub
    End Class
End Class
