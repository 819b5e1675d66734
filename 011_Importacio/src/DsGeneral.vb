Imports DataSetGeneral

''' <summary>
''' The typed DataSet of the company export, the restore and the external imports: one table per
''' database table, named as the export XML names them, with the database's columns and types.
''' PlaCompte puts Banc, IdEmpresa and NomExercici 8th to 10th, where ImportacioExterior adds its
''' rows by position.
''' </summary>
Partial Public Class DsGeneral
    Inherits DataSet

    ''' <summary>
    ''' Every table starts empty and is added in this order, so Tables(0) is PlaCompte and Tables(5)
    ''' is Exercicis. Any lookup by index depends on this order, and any lookup by name or XML
    ''' element depends on these exact table names.
    ''' </summary>
    Public Sub New()
        DataSetName = "DsGeneral"
        ' Column order fixes ordinals: Compte is 0, Designacio 1, CompteSuperior 2, up to Poblacio
        ' 6. Inserting a column anywhere before Banc moves every later column one place. Compte is
        ' Int64 here, while LlibreMajor, Conceptes and OpePredefi hold Compte as String, so
        ' account numbers copied between them need a conversion.
        Tables.Add(New Taula("PlaCompte", "Compte:Int64,Designacio:String,CompteSuperior:Int64,Multi:Int16,Actiu:String,Adreca:String," &
                "Poblacio:String,Banc:Int64,IdEmpresa:Int64,NomExercici:String,Pais:Int32,CompteBanc:String," &
                "Swift:String,Id:Int64,FormaPagament:Int32,Telefon:String,Mobil:String,Fax:String,Mail:String," &
                "Comentari:String,NRT:String,NomFiscal:String"))
        ' The amount column is spelled Imports here, not Import as in LlibreMajor. Column lookups
        ' fall back to a case-insensitive match, so id and Id both resolve, but the spelling
        ' itself must be exact.
        Tables.Add(New Taula("Conceptes", "Clau:String,Concepte:String,Tipus:Int64,Compte:String,Cadena:String,Venciment:Int64,Diari:Int32," &
                "Imports:Double,Obligatori:Int16,ConceptePare:String,IdEmpresa:Int32,id:Int64,NomExercici:String," &
                "IGIValor:Double"))
        ' ImportMultiM is the only Decimal column in the set, while Debit, Credit, Import and the
        ' other amounts are Double. Values moved between them go through a Double to Decimal
        ' conversion.
        Tables.Add(New Taula("LlibreMajor", "Operacio:Int64,Apunt:Int32,Dates:String,Moneda:String,Canvi:Double,Compte:String,Clau:String," &
                "Debit:Double,Venciment:String,EstatOperacio:String,Usuari:String,Credit:Double,NomExercici:String," &
                "CentreCost:String,id:Int32,Concepte:String,Conciliat:String,DescCompte:String,Import:Double," &
                "IdEmpresa:Int32,ContConci:Int32,NumAmortitzacio:Int64,Document:String,ImportMultiM:Decimal," &
                "IGIValor:Double,BaseImponible:Double"))
        ' DataActuaVal is a real DateTime, whereas the Dates and DataMax columns of the
        ' ledger-style tables are String and must be parsed by their readers.
        Tables.Add(New Taula("Moneda", "id:Int64,Simbol:String,NomMoneda:String,Valor:Double,DataActuaVal:DateTime,GeneraDivisa:String," &
                "IdEmpresa:Int64,NomExercici:String"))
        Tables.Add(New Taula("BalancT", "id:Int32,Balanc:String,Titol:String,Peu:String,Cadena:String,CompteSup:Int32,CompteInf:Int32," &
                "Mascara:String,Designacio:String,Concepte:String,IdEmpresa:Int32,Tipus1:Int16,Tipus2:Int32," &
                "Tipus3:Int32,Tipus4:Int64,Tipus5:Int16,CentreCost:Int32,SaltPagina:Int16"))
        ' This is the only table built from a typed class instead of Taula. Its rows are
        ' ExercicisRow, and it carries the primary key that FindByIdExercici needs.
        Tables.Add(New ExercicisDataTable)
        Tables.Add(New Taula("CentreCostos", "Id:Int64,Codi:String,Designacio:String,idempresa:Int64"))
        Tables.Add(New Taula("Bancs", "CodiBanc:Int64,NomBanc:String,IdEmpresa:Int64,Compte:String,ABA:String,ComptePlaCompte:String," &
                "Ruta:String,Lliurador:String,Id:Int64,Link:String,Logo:String,Activat:Boolean,Swift:String," &
                "PerDefecte:Boolean,Despeses:Double,IGI:Boolean,ComptePontDebit:String,ComptePontCredit:String"))
        ' The Int16 columns Gener to Desembre follow the same layout as MarcaAmortitzacions, whose
        ' first column is NumAmortitzacio instead of Operacio.
        Tables.Add(New Taula("MarcaOpePredefi", "Operacio:Int64,Gener:Int16,Febrer:Int16,Marc:Int16,Abril:Int16,Maig:Int16,Juny:Int16,Juliol:Int16," &
                "Agost:Int16,Setembre:Int16,Octubre:Int16,Novembre:Int16,Desembre:Int16,IdEmpresa:Int64,Ano:Int64," &
                "NomExercici:String"))
        Tables.Add(New Taula("Diari", "Diari:Int32,Designacio:String,Nom:String,IdEmpresa:Int64"))
        Tables.Add(New Taula("OpePredefi", "Operacio:Int64,Apunt:Int32,Dates:String,DataMax:String,Moneda:String,Canvi:Double,Compte:String," &
                "Clau:String,Debit:Double,Venciment:String,EstatOperacio:String,Usuari:String,Credit:Double," &
                "NomExercici:String,CentreCost:String,id:Int32,Concepte:String,Conciliat:String,DescCompte:String," &
                "Import:Double,IdEmpresa:Int64,IGIValor:Double,BaseImponible:Double"))
        ' The columns match OpePredefi from Apunt through DescCompte. This table differs by
        ' starting with NumAmortitzacio instead of Operacio, naming the amount Imports, and
        ' appending its own columns with DataCompra as DateTime.
        Tables.Add(New Taula("Amortitzacions", "NumAmortitzacio:Int64,Apunt:Int32,Dates:String,DataMax:String,Moneda:String,Canvi:Double," &
                "Compte:String,Clau:String,Debit:Double,Venciment:String,EstatOperacio:String,Usuari:String," &
                "Credit:Double,NomExercici:String,CentreCost:String,id:Int32,Concepte:String,Conciliat:String," &
                "DescCompte:String,Imports:Double,IdEmpresa:Int64,Descriptiu:String,Periode:Int32,Tipus:Int32," &
                "QuantitatMesos:Int32,CuotaMensual:Double,DataCompra:DateTime,Valor:Double,ImportCompra:Double," &
                "CompteAmortitzacio:Int64,DescCompteAmortitzacio:String,CompteImmobilitzat:Int64," &
                "DescCompteImmobilitzat:String,Parada:Int16,Comentari:String"))
        Tables.Add(New Taula("MarcaAmortitzacions", "NumAmortitzacio:Int64,Gener:Int16,Febrer:Int16,Marc:Int16,Abril:Int16,Maig:Int16,Juny:Int16," &
                "Juliol:Int16,Agost:Int16,Setembre:Int16,Octubre:Int16,Novembre:Int16,Desembre:Int16,IdEmpresa:Int64," &
                "Ano:Int64,NomExercici:String"))
        ' RutaImatge is declared Byte[], so it holds bytes rather than text. ProposarCCAnterior
        ' and the other Boolean columns take True or False, while Multimoneda, CentreCost,
        ' ConfigTELDAREN and BloquejarApunts0 are Int16 numbers.
        Tables.Add(New Taula("Config", "id:Int64,Multimoneda:Int16,EstatOperacio:String,ConcepteLliure:String,ColorFonsForm:String," &
                "PeuLlistats:String,CentreCost:Int16,IniExercici:DateTime,FiExercici:DateTime,Usuari:String," &
                "IdEmpresa:Int64,ImpressionsEspecials:String,CCostDefecte:Int64,RutaAplGest:String,MarcConcil:String," &
                "ConservApuntNMarc:Int16,ComptesResultat:Int64,CompteGuany:Int64,RutaImatge:Byte[]," &
                "CompteICompres:Int32,CompteIVendes:Int32,IdAplExt:Int32,ColorTramejatRpt:String,GrupComptes:String," &
                "RutaImpExp:String,ConfigTELDAREN:Int16,BloquejarApunts0:Int16,ProposarCCAnterior:Boolean," &
                "RecuperarCCG2:Boolean,RecuperarVenciments:Boolean,DesglosOberturaCC:Boolean,Postick:String," &
                "NumSerie:String,NRT:String,Balancos:String,CompteICompresImportacio:Int32,CompteDespesesBanc:Int32," &
                "CompteIGIDespesesBanc:Int32"))
        ' Here compte is Int64 and Apunt is String, the reverse of LlibreMajor, where Compte is
        ' String and Apunt is Int32. Matching rows between the two tables needs conversions on
        ' both keys.
        Tables.Add(New Taula("Venciment", "id:Int64,compte:Int64,Data:String,Operacio:Int64,Apunt:String,Concepte:String,Debit:Double," &
                "Credit:Double,Xec:Int16,Clau:String,DescCompte:String,Divisa:Int64,Import:Double,IdEmpresa:Int32," &
                "FormaPagament:Int32,NumXec:String,NomExercici:String"))
        ' The columns named 1 to 12 must be read with string names. An Integer index is ordinal,
        ' so row(1) returns Compte, not the column named 1; row("1") is needed for that.
        Tables.Add(New Taula("Pressupost", "IdPressupost:Int32,Compte:Int64,DescCompte:String,NomExercici:String,IdEmpresa:Int32,Moneda:Int32," &
                "Canvi:Double,Debit:Double,Credit:Double,1:Double,2:Double,3:Double,4:Double,5:Double,6:Double," &
                "7:Double,8:Double,9:Double,10:Double,11:Double,12:Double,CentreCost:String,Dates:String"))
        Tables.Add(New Taula("Periodes", "id:Int64,IdEmpresa:Int64,NomExercici:String,DataInici:DateTime,DataFinal:DateTime"))
        Tables.Add(New Taula("BalancActiuPassiu", "Id:Int64,Grup1:String,Grup2:String,Grup3:String,Grup4:String,Grup5:String,Intitulat:String," &
                "ComptesPositius:String,ComptesNegatius:String,AnyCursPositiu:Double,AnyCursNegatiu:Double," &
                "AnteriorPositiu:Double,AnteriorNegatiu:Double,NomFitxer:String,NomExercici:String,IdEmpresa:Int64"))
        ' BalancActiuPassiu and BalancAP7 to BalancAP9 share the same sixteen columns. Only
        ' BalancAP10 adds Xml1 and Xml2, at ordinals 16 and 17.
        Tables.Add(New Taula("BalancAP7", "Id:Int64,Grup1:String,Grup2:String,Grup3:String,Grup4:String,Grup5:String,Intitulat:String," &
                "ComptesPositius:String,ComptesNegatius:String,AnyCursPositiu:Double,AnyCursNegatiu:Double," &
                "AnteriorPositiu:Double,AnteriorNegatiu:Double,NomFitxer:String,NomExercici:String,IdEmpresa:Int64"))
        Tables.Add(New Taula("BalancAP8", "Id:Int64,Grup1:String,Grup2:String,Grup3:String,Grup4:String,Grup5:String,Intitulat:String," &
                "ComptesPositius:String,ComptesNegatius:String,AnyCursPositiu:Double,AnyCursNegatiu:Double," &
                "AnteriorPositiu:Double,AnteriorNegatiu:Double,NomFitxer:String,NomExercici:String,IdEmpresa:Int64"))
        Tables.Add(New Taula("BalancAP9", "Id:Int64,Grup1:String,Grup2:String,Grup3:String,Grup4:String,Grup5:String,Intitulat:String," &
                "ComptesPositius:String,ComptesNegatius:String,AnyCursPositiu:Double,AnyCursNegatiu:Double," &
                "AnteriorPositiu:Double,AnteriorNegatiu:Double,NomFitxer:String,NomExercici:String,IdEmpresa:Int64"))
        Tables.Add(New Taula("BalancAP10", "Id:Int64,Grup1:String,Grup2:String,Grup3:String,Grup4:String,Grup5:String,Intitulat:String," &
                "ComptesPositius:String,ComptesNegatius:String,AnyCursPositiu:Double,AnyCursNegatiu:Double," &
                "AnteriorPositiu:Double,AnteriorNegatiu:Double,NomFitxer:String,NomExercici:String,IdEmpresa:Int64,Xml1:String,Xml2:String"))
    End Sub

    ''' <summary>
    ''' Each of these properties looks up its table by name on every call. The collection returns
    ''' Nothing for a name it does not hold, so renaming a table in the constructor without changing
    ''' the lookup string gives Nothing instead of an error.
    ''' </summary>
    Public ReadOnly Property PlaCompte As DataTable
        Get
            Return Tables("PlaCompte")
        End Get
    End Property
    Public ReadOnly Property Conceptes As DataTable
        Get
            Return Tables("Conceptes")
        End Get
    End Property
    Public ReadOnly Property LlibreMajor As DataTable
        Get
            Return Tables("LlibreMajor")
        End Get
    End Property
    Public ReadOnly Property Moneda As DataTable
        Get
            Return Tables("Moneda")
        End Get
    End Property
    Public ReadOnly Property BalancT As DataTable
        Get
            Return Tables("BalancT")
        End Get
    End Property
    ''' <summary>
    ''' The conversion to ExercicisDataTable holds because the Exercicis entry is the
    ''' ExercicisDataTable added in the constructor. Putting a plain table under that name would
    ''' make this property throw.
    ''' </summary>
    Public ReadOnly Property Exercicis As ExercicisDataTable
        Get
            Return Tables("Exercicis")
        End Get
    End Property
    Public ReadOnly Property CentreCostos As DataTable
        Get
            Return Tables("CentreCostos")
        End Get
    End Property
    Public ReadOnly Property Bancs As DataTable
        Get
            Return Tables("Bancs")
        End Get
    End Property
    Public ReadOnly Property MarcaOpePredefi As DataTable
        Get
            Return Tables("MarcaOpePredefi")
        End Get
    End Property
    Public ReadOnly Property Diari As DataTable
        Get
            Return Tables("Diari")
        End Get
    End Property
    Public ReadOnly Property OpePredefi As DataTable
        Get
            Return Tables("OpePredefi")
        End Get
    End Property
    Public ReadOnly Property Amortitzacions As DataTable
        Get
            Return Tables("Amortitzacions")
        End Get
    End Property
    Public ReadOnly Property MarcaAmortitzacions As DataTable
        Get
            Return Tables("MarcaAmortitzacions")
        End Get
    End Property
    Public ReadOnly Property Config As DataTable
        Get
            Return Tables("Config")
        End Get
    End Property
    Public ReadOnly Property Venciment As DataTable
        Get
            Return Tables("Venciment")
        End Get
    End Property
    Public ReadOnly Property Pressupost As DataTable
        Get
            Return Tables("Pressupost")
        End Get
    End Property
    Public ReadOnly Property Periodes As DataTable
        Get
            Return Tables("Periodes")
        End Get
    End Property
    Public ReadOnly Property BalancActiuPassiu As DataTable
        Get
            Return Tables("BalancActiuPassiu")
        End Get
    End Property
    Public ReadOnly Property BalancAP7 As DataTable
        Get
            Return Tables("BalancAP7")
        End Get
    End Property
    Public ReadOnly Property BalancAP8 As DataTable
        Get
            Return Tables("BalancAP8")
        End Get
    End Property
    Public ReadOnly Property BalancAP9 As DataTable
        Get
            Return Tables("BalancAP9")
        End Get
    End Property
    Public ReadOnly Property BalancAP10 As DataTable
        Get
            Return Tables("BalancAP10")
        End Get
    End Property

    ''' <summary>A table of the columns given as "Name:Type" pairs.</summary>
    Public Class Taula
        Inherits DatasetGral.TaulaGral(Of DataRow)
        ''' <summary>
        ''' The name and the column string pass unchanged to the base constructor. Taula only fixes
        ''' the row type to a plain DataRow.
        ''' </summary>
        Public Sub New(ByVal nom As String, ByVal columnes As String)
            MyBase.New(nom, columnes)
        End Sub
    End Class

    Public Class ExercicisDataTable
        Inherits DatasetGral.TaulaGral(Of ExercicisRow)
        Public Sub New()
            MyBase.New("Exercicis", "IdExercici:Int64,IdEmpresa:Int64,DataInici:DateTime,DataFinal:DateTime,EstatExercici:String," &
                "Tipus:String,NomExercici:String")
            ' Setting IdExercici as the key adds a unique, non-null constraint, so adding a second
            ' row with the same IdExercici throws ConstraintException. It is also what lets
            ' Rows.Find search by this column.
            PrimaryKey = New DataColumn() {Columns("IdExercici")}
        End Sub
        Public Function FindByIdExercici(ByVal IdExercici As Long) As ExercicisRow
            ' Returns Nothing when no row has that key. The conversion to ExercicisRow holds
            ' because every row of this table is created by NewRowFromBuilder.
            Return Rows.Find(IdExercici)
        End Function
        ''' <summary>
        ''' DataTable calls this for every row it creates, NewRow included, so each row of Exercicis
        ''' is an ExercicisRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ExercicisRow(builder)
        End Function
    End Class

    Public Class ExercicisRow
        Inherits DataRow
        ''' <summary>
        ''' Friend keeps direct construction inside this assembly; rows normally come from
        ''' NewRowFromBuilder with the table's builder.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub
        Public ReadOnly Property DataInici As Date
            Get
                ' A DBNull DataInici makes this conversion throw InvalidCastException, so rows
                ' with no start date need an IsNull check first. DataFinal behaves the same way.
                Return CType(Me("DataInici"), Date)
            End Get
        End Property
        Public ReadOnly Property DataFinal As Date
            Get
                Return CType(Me("DataFinal"), Date)
            End Get
        End Property
    End Class
End Class
