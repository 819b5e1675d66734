Option Strict Off
Option Explicit On

' The slices of the generated DSMySql that the other pieces lack: the row-change delegates and
' event classes, the rows placompte, Concepte and Journal, and the tables CCostos, placompteEx
' and Països (filled by Select * / the report query of FiltreComptes).
Partial Public Class DSMySql
    Inherits Global.System.Data.DataSet
    
    Public Delegate Sub placompteRowChangeEventHandler(ByVal sender As Object, ByVal e As placompteRowChangeEvent)
    
    Public Delegate Sub ConcepteRowChangeEventHandler(ByVal sender As Object, ByVal e As ConcepteRowChangeEvent)
    
    Public Delegate Sub JournalRowChangeEventHandler(ByVal sender As Object, ByVal e As JournalRowChangeEvent)
    
    Public Delegate Sub DivisesRowChangeEventHandler(ByVal sender As Object, ByVal e As DivisesRowChangeEvent)
    
    Public Delegate Sub EmpRowChangeEventHandler(ByVal sender As Object, ByVal e As EmpRowChangeEvent)
    
    Public Delegate Sub BancsRowChangeEventHandler(ByVal sender As Object, ByVal e As BancsRowChangeEvent)
    
    Public Delegate Sub ConfigRowChangeEventHandler(ByVal sender As Object, ByVal e As ConfigRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class CCostosDataTable
        Inherits Global.System.Data.TypedTableBase(Of CCostosRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnCodi As Global.System.Data.DataColumn
        
        Private columnDesignacio As Global.System.Data.DataColumn
        
        Private columnIdEmpresa As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "CCostos"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As CCostosRow
            Get
                Return CType(Me.Rows(index),CCostosRow)
            End Get
        End Property
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CCostosDataTable = CType(MyBase.Clone,CCostosDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CCostosDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnCodi = MyBase.Columns("Codi")
            Me.columnDesignacio = MyBase.Columns("Designacio")
            Me.columnIdEmpresa = MyBase.Columns("IdEmpresa")
        End Sub
        
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnCodi = New Global.System.Data.DataColumn("Codi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodi)
            Me.columnDesignacio = New Global.System.Data.DataColumn("Designacio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesignacio)
            Me.columnIdEmpresa = New Global.System.Data.DataColumn("IdEmpresa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdEmpresa)
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CCostosRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CCostosRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class placompteExDataTable
        Inherits Global.System.Data.TypedTableBase(Of placompteExRow)
        
        Private columnCompte As Global.System.Data.DataColumn
        
        Private columnDesignacio As Global.System.Data.DataColumn
        
        Private columnCompteSuperior As Global.System.Data.DataColumn
        
        Private columnMulti As Global.System.Data.DataColumn
        
        Private columnActiu As Global.System.Data.DataColumn
        
        Private columnIdEmpresa As Global.System.Data.DataColumn
        
        Private columnNomExercici As Global.System.Data.DataColumn
        
        Private columnId As Global.System.Data.DataColumn
        
        Private columnNomFiscal As Global.System.Data.DataColumn
        
        Private columnAdreca As Global.System.Data.DataColumn
        
        Private columnPoblacio As Global.System.Data.DataColumn
        
        Private columnBanc As Global.System.Data.DataColumn
        
        Private columnCompteBanc As Global.System.Data.DataColumn
        
        Private columnFormaPagament As Global.System.Data.DataColumn
        
        Private columnTelefon As Global.System.Data.DataColumn
        
        Private columnMobil As Global.System.Data.DataColumn
        
        Private columnFax As Global.System.Data.DataColumn
        
        Private columnMail As Global.System.Data.DataColumn
        
        Private columnComentari As Global.System.Data.DataColumn
        
        Private columnNRT As Global.System.Data.DataColumn
        
        Private columnNomBanc As Global.System.Data.DataColumn
        
        Private columnFormaPagamentDesc As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "placompteEx"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As placompteExRow
            Get
                Return CType(Me.Rows(index),placompteExRow)
            End Get
        End Property
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As placompteExDataTable = CType(MyBase.Clone,placompteExDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New placompteExDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCompte = MyBase.Columns("Compte")
            Me.columnDesignacio = MyBase.Columns("Designacio")
            Me.columnCompteSuperior = MyBase.Columns("CompteSuperior")
            Me.columnMulti = MyBase.Columns("Multi")
            Me.columnActiu = MyBase.Columns("Actiu")
            Me.columnIdEmpresa = MyBase.Columns("IdEmpresa")
            Me.columnNomExercici = MyBase.Columns("NomExercici")
            Me.columnId = MyBase.Columns("Id")
            Me.columnNomFiscal = MyBase.Columns("NomFiscal")
            Me.columnAdreca = MyBase.Columns("Adreca")
            Me.columnPoblacio = MyBase.Columns("Poblacio")
            Me.columnBanc = MyBase.Columns("Banc")
            Me.columnCompteBanc = MyBase.Columns("CompteBanc")
            Me.columnFormaPagament = MyBase.Columns("FormaPagament")
            Me.columnTelefon = MyBase.Columns("Telefon")
            Me.columnMobil = MyBase.Columns("Mobil")
            Me.columnFax = MyBase.Columns("Fax")
            Me.columnMail = MyBase.Columns("Mail")
            Me.columnComentari = MyBase.Columns("Comentari")
            Me.columnNRT = MyBase.Columns("NRT")
            Me.columnNomBanc = MyBase.Columns("NomBanc")
            Me.columnFormaPagamentDesc = MyBase.Columns("FormaPagamentDesc")
        End Sub
        
        Private Sub InitClass()
            Me.columnCompte = New Global.System.Data.DataColumn("Compte", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompte)
            Me.columnDesignacio = New Global.System.Data.DataColumn("Designacio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesignacio)
            Me.columnCompteSuperior = New Global.System.Data.DataColumn("CompteSuperior", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompteSuperior)
            Me.columnMulti = New Global.System.Data.DataColumn("Multi", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMulti)
            Me.columnActiu = New Global.System.Data.DataColumn("Actiu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActiu)
            Me.columnIdEmpresa = New Global.System.Data.DataColumn("IdEmpresa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdEmpresa)
            Me.columnNomExercici = New Global.System.Data.DataColumn("NomExercici", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomExercici)
            Me.columnId = New Global.System.Data.DataColumn("Id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId)
            Me.columnNomFiscal = New Global.System.Data.DataColumn("NomFiscal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomFiscal)
            Me.columnAdreca = New Global.System.Data.DataColumn("Adreca", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdreca)
            Me.columnPoblacio = New Global.System.Data.DataColumn("Poblacio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPoblacio)
            Me.columnBanc = New Global.System.Data.DataColumn("Banc", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBanc)
            Me.columnCompteBanc = New Global.System.Data.DataColumn("CompteBanc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompteBanc)
            Me.columnFormaPagament = New Global.System.Data.DataColumn("FormaPagament", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormaPagament)
            Me.columnTelefon = New Global.System.Data.DataColumn("Telefon", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTelefon)
            Me.columnMobil = New Global.System.Data.DataColumn("Mobil", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMobil)
            Me.columnFax = New Global.System.Data.DataColumn("Fax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFax)
            Me.columnMail = New Global.System.Data.DataColumn("Mail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMail)
            Me.columnComentari = New Global.System.Data.DataColumn("Comentari", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComentari)
            Me.columnNRT = New Global.System.Data.DataColumn("NRT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNRT)
            Me.columnNomBanc = New Global.System.Data.DataColumn("NomBanc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomBanc)
            Me.columnFormaPagamentDesc = New Global.System.Data.DataColumn("FormaPagamentDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormaPagamentDesc)
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New placompteExRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(placompteExRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class PaïsosDataTable
        Inherits Global.System.Data.TypedTableBase(Of PaïsosRow)
        
        Private columnCodiPais As Global.System.Data.DataColumn
        
        Private columnNom As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Països"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As PaïsosRow
            Get
                Return CType(Me.Rows(index),PaïsosRow)
            End Get
        End Property
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PaïsosDataTable = CType(MyBase.Clone,PaïsosDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PaïsosDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodiPais = MyBase.Columns("CodiPais")
            Me.columnNom = MyBase.Columns("Nom")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodiPais = New Global.System.Data.DataColumn("CodiPais", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiPais)
            Me.columnNom = New Global.System.Data.DataColumn("Nom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNom)
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PaïsosRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PaïsosRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class placompteRow
        Inherits Global.System.Data.DataRow
        
        Private tableplacompte As placompteDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableplacompte = CType(Me.Table,placompteDataTable)
        End Sub
        
        Public Property Designacio() As String
            Get
                Return CType(Me(Me.tableplacompte.DesignacioColumn),String)
            End Get
            Set
                Me(Me.tableplacompte.DesignacioColumn) = value
            End Set
        End Property
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ConcepteRow
        Inherits Global.System.Data.DataRow
        
        Private tableConcepte As ConcepteDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableConcepte = CType(Me.Table,ConcepteDataTable)
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class JournalRow
        Inherits Global.System.Data.DataRow
        
        Private tableJournal As JournalDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableJournal = CType(Me.Table,JournalDataTable)
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class CCostosRow
        Inherits Global.System.Data.DataRow
        
        Private tableCCostos As CCostosDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCCostos = CType(Me.Table,CCostosDataTable)
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class placompteExRow
        Inherits Global.System.Data.DataRow
        
        Private tableplacompteEx As placompteExDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableplacompteEx = CType(Me.Table,placompteExDataTable)
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class PaïsosRow
        Inherits Global.System.Data.DataRow
        
        Private tablePaïsos As PaïsosDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePaïsos = CType(Me.Table,PaïsosDataTable)
        End Sub
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class placompteRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As placompteRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As placompteRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As placompteRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ConcepteRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ConcepteRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As ConcepteRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As ConcepteRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class JournalRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As JournalRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As JournalRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As JournalRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class DivisesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DivisesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As DivisesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As DivisesRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class EmpRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As EmpRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As EmpRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As EmpRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class BancsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As BancsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As BancsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As BancsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ConfigRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ConfigRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As ConfigRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As ConfigRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
End Class
