Option Strict Off
Option Explicit On

' Pieces of the typed dataset DSVerificarBD that no first-commit file holds: the DataTable and Row
' members each table lacks, the row-change event classes, and the dataset's schema members. The columns
' of the tables without an InitClass follow db/schema.sql.
Partial Public Class DSVerificarBD
    Inherits Global.System.Data.DataSet
    
    Private Function ShouldSerializeOpcionsMenu() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeOpePredefi() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializePaissos() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializePlaCompte() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializePoblacions() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeProvincies() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeUsuaris() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeVenciment() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAmortitzacions() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeMajor() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializePressupost() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeMenuEmpresaUsuari() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializePeriodes() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeBalanc805a1() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeBalancAP9() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeImpost() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeComptesMalConciliats() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeCoherenciaIGI() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeBalancAP10() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeBalanc805a2() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeBalanc805a4() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeBalanc805b1() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeBalanc805b2() As Boolean
        Return false
    End Function
    
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DSVerificarBD = New DSVerificarBD()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If Not xs.Contains(dsSchema.TargetNamespace) Then xs.Add(dsSchema)
        Return type
    End Function
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class BalancDataTable
        Inherits Global.System.Data.TypedTableBase(Of BalancRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnBalanc As Global.System.Data.DataColumn
        
        Private columnTitol As Global.System.Data.DataColumn
        
        Private columnPeu As Global.System.Data.DataColumn
        
        Private columnCadena As Global.System.Data.DataColumn
        
        Private columnCompteSup As Global.System.Data.DataColumn
        
        Private columnCompteInf As Global.System.Data.DataColumn
        
        Private columnMascara As Global.System.Data.DataColumn
        
        Private columnDesignacio As Global.System.Data.DataColumn
        
        Private columnConcepte As Global.System.Data.DataColumn
        
        Private columnIdEmpresa As Global.System.Data.DataColumn
        
        Private columnTipus1 As Global.System.Data.DataColumn
        
        Private columnTipus2 As Global.System.Data.DataColumn
        
        Private columnTipus3 As Global.System.Data.DataColumn
        
        Private columnTipus4 As Global.System.Data.DataColumn
        
        Private columnTipus5 As Global.System.Data.DataColumn
        
        Private columnCentreCost As Global.System.Data.DataColumn
        
        Private columnSaltPagina As Global.System.Data.DataColumn
        
        Public Event BalancRowChanging As BalancRowChangeEventHandler
        
        Public Event BalancRowChanged As BalancRowChangeEventHandler
        
        Public Event BalancRowDeleting As BalancRowChangeEventHandler
        
        Public Event BalancRowDeleted As BalancRowChangeEventHandler
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Balanc"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property
        
        Public ReadOnly Property BalancColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBalanc
            End Get
        End Property
        
        Public ReadOnly Property TitolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitol
            End Get
        End Property
        
        Public ReadOnly Property PeuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPeu
            End Get
        End Property
        
        Public ReadOnly Property CadenaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCadena
            End Get
        End Property
        
        Public ReadOnly Property CompteSupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompteSup
            End Get
        End Property
        
        Public ReadOnly Property CompteInfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompteInf
            End Get
        End Property
        
        Public ReadOnly Property MascaraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMascara
            End Get
        End Property
        
        Public ReadOnly Property DesignacioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesignacio
            End Get
        End Property
        
        Public ReadOnly Property ConcepteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConcepte
            End Get
        End Property
        
        Public ReadOnly Property IdEmpresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdEmpresa
            End Get
        End Property
        
        Public ReadOnly Property Tipus1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipus1
            End Get
        End Property
        
        Public ReadOnly Property Tipus2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipus2
            End Get
        End Property
        
        Public ReadOnly Property Tipus3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipus3
            End Get
        End Property
        
        Public ReadOnly Property Tipus4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipus4
            End Get
        End Property
        
        Public ReadOnly Property Tipus5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipus5
            End Get
        End Property
        
        Public ReadOnly Property CentreCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCentreCost
            End Get
        End Property
        
        Public ReadOnly Property SaltPaginaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSaltPagina
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As BalancRow
            Get
                Return CType(Me.Rows(index),BalancRow)
            End Get
        End Property
        
        Public Overloads Sub AddBalancRow(ByVal row As BalancRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddBalancRow(ByVal _Balanc As String, ByVal _Titol As String, ByVal _Peu As String, ByVal _Cadena As String, ByVal _CompteSup As Integer, ByVal _CompteInf As Integer, ByVal _Mascara As String, ByVal _Designacio As String, ByVal _Concepte As String, ByVal _IdEmpresa As Integer, ByVal _Tipus1 As Short, ByVal _Tipus2 As Integer, ByVal _Tipus3 As Integer, ByVal _Tipus4 As Long, ByVal _Tipus5 As Short, ByVal _CentreCost As Integer, ByVal _SaltPagina As Short) As BalancRow
            Dim rowBalancRow As BalancRow = CType(Me.NewRow,BalancRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, _Balanc, _Titol, _Peu, _Cadena, _CompteSup, _CompteInf, _Mascara, _Designacio, _Concepte, _IdEmpresa, _Tipus1, _Tipus2, _Tipus3, _Tipus4, _Tipus5, _CentreCost, _SaltPagina}
            rowBalancRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowBalancRow)
            Return rowBalancRow
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BalancDataTable = CType(MyBase.Clone,BalancDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BalancDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnBalanc = MyBase.Columns("Balanc")
            Me.columnTitol = MyBase.Columns("Titol")
            Me.columnPeu = MyBase.Columns("Peu")
            Me.columnCadena = MyBase.Columns("Cadena")
            Me.columnCompteSup = MyBase.Columns("CompteSup")
            Me.columnCompteInf = MyBase.Columns("CompteInf")
            Me.columnMascara = MyBase.Columns("Mascara")
            Me.columnDesignacio = MyBase.Columns("Designacio")
            Me.columnConcepte = MyBase.Columns("Concepte")
            Me.columnIdEmpresa = MyBase.Columns("IdEmpresa")
            Me.columnTipus1 = MyBase.Columns("Tipus1")
            Me.columnTipus2 = MyBase.Columns("Tipus2")
            Me.columnTipus3 = MyBase.Columns("Tipus3")
            Me.columnTipus4 = MyBase.Columns("Tipus4")
            Me.columnTipus5 = MyBase.Columns("Tipus5")
            Me.columnCentreCost = MyBase.Columns("CentreCost")
            Me.columnSaltPagina = MyBase.Columns("SaltPagina")
        End Sub
        
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnBalanc = New Global.System.Data.DataColumn("Balanc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBalanc)
            Me.columnTitol = New Global.System.Data.DataColumn("Titol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitol)
            Me.columnPeu = New Global.System.Data.DataColumn("Peu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPeu)
            Me.columnCadena = New Global.System.Data.DataColumn("Cadena", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCadena)
            Me.columnCompteSup = New Global.System.Data.DataColumn("CompteSup", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompteSup)
            Me.columnCompteInf = New Global.System.Data.DataColumn("CompteInf", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompteInf)
            Me.columnMascara = New Global.System.Data.DataColumn("Mascara", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMascara)
            Me.columnDesignacio = New Global.System.Data.DataColumn("Designacio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesignacio)
            Me.columnConcepte = New Global.System.Data.DataColumn("Concepte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConcepte)
            Me.columnIdEmpresa = New Global.System.Data.DataColumn("IdEmpresa", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdEmpresa)
            Me.columnTipus1 = New Global.System.Data.DataColumn("Tipus1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipus1)
            Me.columnTipus2 = New Global.System.Data.DataColumn("Tipus2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipus2)
            Me.columnTipus3 = New Global.System.Data.DataColumn("Tipus3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipus3)
            Me.columnTipus4 = New Global.System.Data.DataColumn("Tipus4", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipus4)
            Me.columnTipus5 = New Global.System.Data.DataColumn("Tipus5", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipus5)
            Me.columnCentreCost = New Global.System.Data.DataColumn("CentreCost", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCentreCost)
            Me.columnSaltPagina = New Global.System.Data.DataColumn("SaltPagina", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSaltPagina)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AutoIncrement = true
            Me.columnid.AutoIncrementSeed = -1
            Me.columnid.AutoIncrementStep = -1
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
            Me.columnBalanc.MaxLength = 60
            Me.columnTitol.MaxLength = 100
            Me.columnPeu.MaxLength = 100
            Me.columnCadena.MaxLength = 60
            Me.columnMascara.MaxLength = 60
            Me.columnDesignacio.MaxLength = 60
            Me.columnConcepte.MaxLength = 60
        End Sub
        
        Public Function NewBalancRow() As BalancRow
            Return CType(Me.NewRow,BalancRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BalancRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BalancRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.BalancRowChangedEvent) Is Nothing) Then
                RaiseEvent BalancRowChanged(Me, New BalancRowChangeEvent(CType(e.Row,BalancRow), e.Action))
            End If
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class BalancRow
        Inherits Global.System.Data.DataRow
        
        Public Property Tipus1() As Short
            Get
                Return CType(Me(Me.tableBalanc.Tipus1Column),Short)
            End Get
            Set
                Me(Me.tableBalanc.Tipus1Column) = value
            End Set
        End Property
        
        Public Property Tipus2() As Integer
            Get
                Return CType(Me(Me.tableBalanc.Tipus2Column),Integer)
            End Get
            Set
                Me(Me.tableBalanc.Tipus2Column) = value
            End Set
        End Property
        
        Public Property Tipus3() As Integer
            Get
                Return CType(Me(Me.tableBalanc.Tipus3Column),Integer)
            End Get
            Set
                Me(Me.tableBalanc.Tipus3Column) = value
            End Set
        End Property
        
        Public Property Tipus4() As Long
            Get
                Return CType(Me(Me.tableBalanc.Tipus4Column),Long)
            End Get
            Set
                Me(Me.tableBalanc.Tipus4Column) = value
            End Set
        End Property
        
        Public Property Tipus5() As Short
            Get
                Return CType(Me(Me.tableBalanc.Tipus5Column),Short)
            End Get
            Set
                Me(Me.tableBalanc.Tipus5Column) = value
            End Set
        End Property
        
        Public Property CentreCost() As Integer
            Get
                Return CType(Me(Me.tableBalanc.CentreCostColumn),Integer)
            End Get
            Set
                Me(Me.tableBalanc.CentreCostColumn) = value
            End Set
        End Property
        
        Public Property SaltPagina() As Short
            Get
                Return CType(Me(Me.tableBalanc.SaltPaginaColumn),Short)
            End Get
            Set
                Me(Me.tableBalanc.SaltPaginaColumn) = value
            End Set
        End Property
        
        Public Function IsBalancNull() As Boolean
            Return Me.IsNull(Me.tableBalanc.BalancColumn)
        End Function
        
        Public Sub SetBalancNull()
            Me(Me.tableBalanc.BalancColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTitolNull() As Boolean
            Return Me.IsNull(Me.tableBalanc.TitolColumn)
        End Function
        
        Public Sub SetTitolNull()
            Me(Me.tableBalanc.TitolColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsPeuNull() As Boolean
            Return Me.IsNull(Me.tableBalanc.PeuColumn)
        End Function
        
        Public Sub SetPeuNull()
            Me(Me.tableBalanc.PeuColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCadenaNull() As Boolean
            Return Me.IsNull(Me.tableBalanc.CadenaColumn)
        End Function
        
        Public Sub SetCadenaNull()
            Me(Me.tableBalanc.CadenaColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCompteSupNull() As Boolean
            Return Me.IsNull(Me.tableBalanc.CompteSupColumn)
        End Function
        
        Public Sub SetCompteSupNull()
            Me(Me.tableBalanc.CompteSupColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCompteInfNull() As Boolean
            Return Me.IsNull(Me.tableBalanc.CompteInfColumn)
        End Function
        
        Public Sub SetCompteInfNull()
            Me(Me.tableBalanc.CompteInfColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsMascaraNull() As Boolean
            Return Me.IsNull(Me.tableBalanc.MascaraColumn)
        End Function
        
        Public Sub SetMascaraNull()
            Me(Me.tableBalanc.MascaraColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsDesignacioNull() As Boolean
            Return Me.IsNull(Me.tableBalanc.DesignacioColumn)
        End Function
        
        Public Sub SetDesignacioNull()
            Me(Me.tableBalanc.DesignacioColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsConcepteNull() As Boolean
            Return Me.IsNull(Me.tableBalanc.ConcepteColumn)
        End Function
        
        Public Sub SetConcepteNull()
            Me(Me.tableBalanc.ConcepteColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsIdEmpresaNull() As Boolean
            Return Me.IsNull(Me.tableBalanc.IdEmpresaColumn)
        End Function
        
        Public Sub SetIdEmpresaNull()
            Me(Me.tableBalanc.IdEmpresaColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTipus1Null() As Boolean
            Return Me.IsNull(Me.tableBalanc.Tipus1Column)
        End Function
        
        Public Sub SetTipus1Null()
            Me(Me.tableBalanc.Tipus1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTipus2Null() As Boolean
            Return Me.IsNull(Me.tableBalanc.Tipus2Column)
        End Function
        
        Public Sub SetTipus2Null()
            Me(Me.tableBalanc.Tipus2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTipus3Null() As Boolean
            Return Me.IsNull(Me.tableBalanc.Tipus3Column)
        End Function
        
        Public Sub SetTipus3Null()
            Me(Me.tableBalanc.Tipus3Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTipus4Null() As Boolean
            Return Me.IsNull(Me.tableBalanc.Tipus4Column)
        End Function
        
        Public Sub SetTipus4Null()
            Me(Me.tableBalanc.Tipus4Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTipus5Null() As Boolean
            Return Me.IsNull(Me.tableBalanc.Tipus5Column)
        End Function
        
        Public Sub SetTipus5Null()
            Me(Me.tableBalanc.Tipus5Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCentreCostNull() As Boolean
            Return Me.IsNull(Me.tableBalanc.CentreCostColumn)
        End Function
        
        Public Sub SetCentreCostNull()
            Me(Me.tableBalanc.CentreCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSaltPaginaNull() As Boolean
            Return Me.IsNull(Me.tableBalanc.SaltPaginaColumn)
        End Function
        
        Public Sub SetSaltPaginaNull()
            Me(Me.tableBalanc.SaltPaginaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    Public Delegate Sub BalancRowChangeEventHandler(ByVal sender As Object, ByVal e As BalancRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class BalancRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As BalancRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As BalancRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As BalancRow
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class BancsDataTable
        Inherits Global.System.Data.TypedTableBase(Of BancsRow)
        
        Public Overloads Function AddBancsRow(ByVal _CodiBanc As Long, ByVal _NomBanc As String, ByVal _IdEmpresa As Long, ByVal _Compte As String, ByVal _ABA As String, ByVal _ComptePlaCompte As String, ByVal _Ruta As String, ByVal _Lliurador As String, ByVal _Id As Long, ByVal _Link As String, ByVal _Logo As String, ByVal _Activat As Boolean) As BancsRow
            Dim rowBancsRow As BancsRow = CType(Me.NewRow,BancsRow)
            Dim columnValuesArray() As Object = New Object() {_CodiBanc, _NomBanc, _IdEmpresa, _Compte, _ABA, _ComptePlaCompte, _Ruta, _Lliurador, _Id, _Link, _Logo, _Activat}
            rowBancsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowBancsRow)
            Return rowBancsRow
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class BancsRow
        Inherits Global.System.Data.DataRow
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBancs = CType(Me.Table,BancsDataTable)
        End Sub
        
        Public Property CodiBanc() As Long
            Get
                Return CType(Me(Me.tableBancs.CodiBancColumn),Long)
            End Get
            Set
                Me(Me.tableBancs.CodiBancColumn) = value
            End Set
        End Property
        
        Public Property NomBanc() As String
            Get
                Return CType(Me(Me.tableBancs.NomBancColumn),String)
            End Get
            Set
                Me(Me.tableBancs.NomBancColumn) = value
            End Set
        End Property
        
        Public Property IdEmpresa() As Long
            Get
                Return CType(Me(Me.tableBancs.IdEmpresaColumn),Long)
            End Get
            Set
                Me(Me.tableBancs.IdEmpresaColumn) = value
            End Set
        End Property
        
        Public Property Compte() As String
            Get
                Return CType(Me(Me.tableBancs.CompteColumn),String)
            End Get
            Set
                Me(Me.tableBancs.CompteColumn) = value
            End Set
        End Property
        
        Public Property ABA() As String
            Get
                Return CType(Me(Me.tableBancs.ABAColumn),String)
            End Get
            Set
                Me(Me.tableBancs.ABAColumn) = value
            End Set
        End Property
        
        Public Property ComptePlaCompte() As String
            Get
                Return CType(Me(Me.tableBancs.ComptePlaCompteColumn),String)
            End Get
            Set
                Me(Me.tableBancs.ComptePlaCompteColumn) = value
            End Set
        End Property
        
        Public Property Ruta() As String
            Get
                Return CType(Me(Me.tableBancs.RutaColumn),String)
            End Get
            Set
                Me(Me.tableBancs.RutaColumn) = value
            End Set
        End Property
        
        Public Property Lliurador() As String
            Get
                Return CType(Me(Me.tableBancs.LliuradorColumn),String)
            End Get
            Set
                Me(Me.tableBancs.LliuradorColumn) = value
            End Set
        End Property
        
        Public Property Id() As Long
            Get
                Return CType(Me(Me.tableBancs.IdColumn),Long)
            End Get
            Set
                Me(Me.tableBancs.IdColumn) = value
            End Set
        End Property
        
        Public Property Link() As String
            Get
                Return CType(Me(Me.tableBancs.LinkColumn),String)
            End Get
            Set
                Me(Me.tableBancs.LinkColumn) = value
            End Set
        End Property
        
        Public Property Logo() As String
            Get
                Return CType(Me(Me.tableBancs.LogoColumn),String)
            End Get
            Set
                Me(Me.tableBancs.LogoColumn) = value
            End Set
        End Property
        
        Public Property Activat() As Boolean
            Get
                Return CType(Me(Me.tableBancs.ActivatColumn),Boolean)
            End Get
            Set
                Me(Me.tableBancs.ActivatColumn) = value
            End Set
        End Property
    End Class
    
    Public Delegate Sub BancsRowChangeEventHandler(ByVal sender As Object, ByVal e As BancsRowChangeEvent)
    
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class CentreCostosDataTable
        Inherits Global.System.Data.TypedTableBase(Of CentreCostosRow)
        
        Private columnId As Global.System.Data.DataColumn
        
        Private columnCodi As Global.System.Data.DataColumn
        
        Private columnDesignacio As Global.System.Data.DataColumn
        
        Private columnidempresa As Global.System.Data.DataColumn
        
        Public Event CentreCostosRowChanging As CentreCostosRowChangeEventHandler
        
        Public Event CentreCostosRowChanged As CentreCostosRowChangeEventHandler
        
        Public Event CentreCostosRowDeleting As CentreCostosRowChangeEventHandler
        
        Public Event CentreCostosRowDeleted As CentreCostosRowChangeEventHandler
        
        Public Sub New()
            MyBase.New
            Me.TableName = "CentreCostos"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnId
            End Get
        End Property
        
        Public ReadOnly Property CodiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodi
            End Get
        End Property
        
        Public ReadOnly Property DesignacioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesignacio
            End Get
        End Property
        
        Public ReadOnly Property idempresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidempresa
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As CentreCostosRow
            Get
                Return CType(Me.Rows(index),CentreCostosRow)
            End Get
        End Property
        
        Public Overloads Sub AddCentreCostosRow(ByVal row As CentreCostosRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddCentreCostosRow(ByVal _Codi As String, ByVal _Designacio As String, ByVal _idempresa As Long) As CentreCostosRow
            Dim rowCentreCostosRow As CentreCostosRow = CType(Me.NewRow,CentreCostosRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, _Codi, _Designacio, _idempresa}
            rowCentreCostosRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCentreCostosRow)
            Return rowCentreCostosRow
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CentreCostosDataTable = CType(MyBase.Clone,CentreCostosDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CentreCostosDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnId = MyBase.Columns("Id")
            Me.columnCodi = MyBase.Columns("Codi")
            Me.columnDesignacio = MyBase.Columns("Designacio")
            Me.columnidempresa = MyBase.Columns("idempresa")
        End Sub
        
        Private Sub InitClass()
            Me.columnId = New Global.System.Data.DataColumn("Id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId)
            Me.columnCodi = New Global.System.Data.DataColumn("Codi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodi)
            Me.columnDesignacio = New Global.System.Data.DataColumn("Designacio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesignacio)
            Me.columnidempresa = New Global.System.Data.DataColumn("idempresa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidempresa)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnId}, true))
            Me.columnId.AutoIncrement = true
            Me.columnId.AutoIncrementSeed = -1
            Me.columnId.AutoIncrementStep = -1
            Me.columnId.AllowDBNull = false
            Me.columnId.Unique = true
            Me.columnCodi.MaxLength = 45
            Me.columnDesignacio.MaxLength = 50
        End Sub
        
        Public Function NewCentreCostosRow() As CentreCostosRow
            Return CType(Me.NewRow,CentreCostosRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CentreCostosRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CentreCostosRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CentreCostosRowChangedEvent) Is Nothing) Then
                RaiseEvent CentreCostosRowChanged(Me, New CentreCostosRowChangeEvent(CType(e.Row,CentreCostosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CentreCostosRowChangingEvent) Is Nothing) Then
                RaiseEvent CentreCostosRowChanging(Me, New CentreCostosRowChangeEvent(CType(e.Row,CentreCostosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CentreCostosRowDeletedEvent) Is Nothing) Then
                RaiseEvent CentreCostosRowDeleted(Me, New CentreCostosRowChangeEvent(CType(e.Row,CentreCostosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CentreCostosRowDeletingEvent) Is Nothing) Then
                RaiseEvent CentreCostosRowDeleting(Me, New CentreCostosRowChangeEvent(CType(e.Row,CentreCostosRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveCentreCostosRow(ByVal row As CentreCostosRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class CentreCostosRow
        Inherits Global.System.Data.DataRow
        
        Public Function IsCodiNull() As Boolean
            Return Me.IsNull(Me.tableCentreCostos.CodiColumn)
        End Function
        
        Public Sub SetCodiNull()
            Me(Me.tableCentreCostos.CodiColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    Public Delegate Sub CentreCostosRowChangeEventHandler(ByVal sender As Object, ByVal e As CentreCostosRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class CentreCostosRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CentreCostosRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As CentreCostosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As CentreCostosRow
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class ConcepteDataTable
        Inherits Global.System.Data.TypedTableBase(Of ConcepteRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Concepte"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property ClauColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClau
            End Get
        End Property
        
        Public ReadOnly Property ConcepteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConcepte
            End Get
        End Property
        
        Public ReadOnly Property TipusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipus
            End Get
        End Property
        
        Public ReadOnly Property CompteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompte
            End Get
        End Property
        
        Public ReadOnly Property CadenaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCadena
            End Get
        End Property
        
        Public ReadOnly Property VencimentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVenciment
            End Get
        End Property
        
        Public ReadOnly Property DiariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiari
            End Get
        End Property
        
        Public ReadOnly Property ImportsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImports
            End Get
        End Property
        
        Public ReadOnly Property ObligatoriColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnObligatori
            End Get
        End Property
        
        Public Overloads Function AddConcepteRow(ByVal _Clau As String, ByVal _Concepte As String, ByVal _Tipus As Long, ByVal _Compte As String, ByVal _Cadena As String, ByVal _Venciment As Long, ByVal _Diari As Integer, ByVal _Imports As Double, ByVal _Obligatori As Short, ByVal _ConceptePare As String, ByVal _IdEmpresa As Integer, ByVal _id As Long, ByVal _NomExercici As String) As ConcepteRow
            Dim rowConcepteRow As ConcepteRow = CType(Me.NewRow,ConcepteRow)
            Dim columnValuesArray() As Object = New Object() {_Clau, _Concepte, _Tipus, _Compte, _Cadena, _Venciment, _Diari, _Imports, _Obligatori, _ConceptePare, _IdEmpresa, _id, _NomExercici}
            rowConcepteRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowConcepteRow)
            Return rowConcepteRow
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ConcepteRow
        Inherits Global.System.Data.DataRow
        
        Public Property [Imports]() As Double
            Get
                Return CType(Me(Me.tableConcepte.ImportsColumn),Double)
            End Get
            Set
                Me(Me.tableConcepte.ImportsColumn) = value
            End Set
        End Property
    End Class
    
    Public Delegate Sub ConcepteRowChangeEventHandler(ByVal sender As Object, ByVal e As ConcepteRowChangeEvent)
    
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class ConfiguracioDataTable
        Inherits Global.System.Data.TypedTableBase(Of ConfiguracioRow)
        
        Public Overloads Function AddConfiguracioRow(ByVal _id As Long, ByVal _Multimoneda As Short, ByVal _EstatOperacio As String, ByVal _ConcepteLliure As String, ByVal _ColorFonsForm As String, ByVal _PeuLlistats As String, ByVal _CentreCost As Short, ByVal _IniExercici As Date, ByVal _FiExercici As Date, ByVal _Usuari As String, ByVal _IdEmpresa As Long, ByVal _ImpressionsEspecials As String, ByVal _CCostDefecte As Long, ByVal _RutaAplGest As String, ByVal _MarcConcil As String, ByVal _ConservApuntNMarc As Short, ByVal _ComptesResultat As Long, ByVal _CompteGuany As Long, ByVal _RutaImatge As Byte(), ByVal _CompteICompres As Integer, ByVal _CompteIVendes As Integer, ByVal _IdAplExt As Integer, ByVal _ColorTramejatRpt As String, ByVal _GrupComptes As String, ByVal _RutaImpExp As String, ByVal _ConfigTELDAREN As Short, ByVal _BloquejarApunts0 As Short, ByVal _ProposarCCAnterior As Boolean, ByVal _RecuperarCCG2 As Boolean, ByVal _RecuperarVenciments As Boolean, ByVal _DesglosOberturaCC As Boolean, ByVal _Postick As String, ByVal _NumSerie As String, ByVal _NRT As String) As ConfiguracioRow
            Dim rowConfiguracioRow As ConfiguracioRow = CType(Me.NewRow,ConfiguracioRow)
            Dim columnValuesArray() As Object = New Object() {_id, _Multimoneda, _EstatOperacio, _ConcepteLliure, _ColorFonsForm, _PeuLlistats, _CentreCost, _IniExercici, _FiExercici, _Usuari, _IdEmpresa, _ImpressionsEspecials, _CCostDefecte, _RutaAplGest, _MarcConcil, _ConservApuntNMarc, _ComptesResultat, _CompteGuany, _RutaImatge, _CompteICompres, _CompteIVendes, _IdAplExt, _ColorTramejatRpt, _GrupComptes, _RutaImpExp, _ConfigTELDAREN, _BloquejarApunts0, _ProposarCCAnterior, _RecuperarCCG2, _RecuperarVenciments, _DesglosOberturaCC, _Postick, _NumSerie, _NRT}
            rowConfiguracioRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowConfiguracioRow)
            Return rowConfiguracioRow
        End Function
    End Class
    
    Public Delegate Sub ConfiguracioRowChangeEventHandler(ByVal sender As Object, ByVal e As ConfiguracioRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ConfiguracioRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ConfiguracioRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As ConfiguracioRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As ConfiguracioRow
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class DiariDataTable
        Inherits Global.System.Data.TypedTableBase(Of DiariRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Diari"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property DiariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiari
            End Get
        End Property
        
        Public ReadOnly Property DesignacioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesignacio
            End Get
        End Property
        
        Public ReadOnly Property NomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNom
            End Get
        End Property
        
        Public ReadOnly Property IdEmpresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdEmpresa
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As DiariRow
            Get
                Return CType(Me.Rows(index),DiariRow)
            End Get
        End Property
        
        Public Overloads Sub AddDiariRow(ByVal row As DiariRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddDiariRow(ByVal _Diari As Integer, ByVal _Designacio As String, ByVal _Nom As String, ByVal _IdEmpresa As Long) As DiariRow
            Dim rowDiariRow As DiariRow = CType(Me.NewRow,DiariRow)
            Dim columnValuesArray() As Object = New Object() {_Diari, _Designacio, _Nom, _IdEmpresa}
            rowDiariRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDiariRow)
            Return rowDiariRow
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DiariDataTable = CType(MyBase.Clone,DiariDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DiariDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnDiari = MyBase.Columns("Diari")
            Me.columnDesignacio = MyBase.Columns("Designacio")
            Me.columnNom = MyBase.Columns("Nom")
            Me.columnIdEmpresa = MyBase.Columns("IdEmpresa")
        End Sub
        
        Private Sub InitClass()
            Me.columnDiari = New Global.System.Data.DataColumn("Diari", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiari)
            Me.columnDesignacio = New Global.System.Data.DataColumn("Designacio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesignacio)
            Me.columnNom = New Global.System.Data.DataColumn("Nom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNom)
            Me.columnIdEmpresa = New Global.System.Data.DataColumn("IdEmpresa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdEmpresa)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnDiari, Me.columnIdEmpresa}, true))
            Me.columnDiari.AllowDBNull = false
            Me.columnDesignacio.MaxLength = 30
            Me.columnNom.MaxLength = 60
            Me.columnIdEmpresa.AllowDBNull = false
        End Sub
        
        Public Function NewDiariRow() As DiariRow
            Return CType(Me.NewRow,DiariRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DiariRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DiariRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DiariRowChangedEvent) Is Nothing) Then
                RaiseEvent DiariRowChanged(Me, New DiariRowChangeEvent(CType(e.Row,DiariRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DiariRowChangingEvent) Is Nothing) Then
                RaiseEvent DiariRowChanging(Me, New DiariRowChangeEvent(CType(e.Row,DiariRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DiariRowDeletedEvent) Is Nothing) Then
                RaiseEvent DiariRowDeleted(Me, New DiariRowChangeEvent(CType(e.Row,DiariRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DiariRowDeletingEvent) Is Nothing) Then
                RaiseEvent DiariRowDeleting(Me, New DiariRowChangeEvent(CType(e.Row,DiariRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveDiariRow(ByVal row As DiariRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DiariRow
        Inherits Global.System.Data.DataRow
        
        Private tableDiari As DiariDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDiari = CType(Me.Table,DiariDataTable)
        End Sub
        
        Public Property Diari() As Integer
            Get
                Return CType(Me(Me.tableDiari.DiariColumn),Integer)
            End Get
            Set
                Me(Me.tableDiari.DiariColumn) = value
            End Set
        End Property
        
        Public Property Designacio() As String
            Get
                Return CType(Me(Me.tableDiari.DesignacioColumn),String)
            End Get
            Set
                Me(Me.tableDiari.DesignacioColumn) = value
            End Set
        End Property
        
        Public Property Nom() As String
            Get
                Return CType(Me(Me.tableDiari.NomColumn),String)
            End Get
            Set
                Me(Me.tableDiari.NomColumn) = value
            End Set
        End Property
        
        Public Property IdEmpresa() As Long
            Get
                Return CType(Me(Me.tableDiari.IdEmpresaColumn),Long)
            End Get
            Set
                Me(Me.tableDiari.IdEmpresaColumn) = value
            End Set
        End Property
        
        Public Function IsDesignacioNull() As Boolean
            Return Me.IsNull(Me.tableDiari.DesignacioColumn)
        End Function
        
        Public Sub SetDesignacioNull()
            Me(Me.tableDiari.DesignacioColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNomNull() As Boolean
            Return Me.IsNull(Me.tableDiari.NomColumn)
        End Function
        
        Public Sub SetNomNull()
            Me(Me.tableDiari.NomColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    Public Delegate Sub DiariRowChangeEventHandler(ByVal sender As Object, ByVal e As DiariRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class DiariRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DiariRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As DiariRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As DiariRow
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class EmpresaUsuariDataTable
        Inherits Global.System.Data.TypedTableBase(Of EmpresaUsuariRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "EmpresaUsuari"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property Codi_EmpresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodi_Empresa
            End Get
        End Property
        
        Public ReadOnly Property Codi_UsuariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodi_Usuari
            End Get
        End Property
        
        Public ReadOnly Property IdOpcions_ProhibidesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdOpcions_Prohibides
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As EmpresaUsuariRow
            Get
                Return CType(Me.Rows(index),EmpresaUsuariRow)
            End Get
        End Property
        
        Public Overloads Sub AddEmpresaUsuariRow(ByVal row As EmpresaUsuariRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddEmpresaUsuariRow(ByVal _Codi_Empresa As Integer, ByVal _Codi_Usuari As Integer, ByVal _IdOpcions_Prohibides As Integer) As EmpresaUsuariRow
            Dim rowEmpresaUsuariRow As EmpresaUsuariRow = CType(Me.NewRow,EmpresaUsuariRow)
            Dim columnValuesArray() As Object = New Object() {_Codi_Empresa, _Codi_Usuari, _IdOpcions_Prohibides}
            rowEmpresaUsuariRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowEmpresaUsuariRow)
            Return rowEmpresaUsuariRow
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EmpresaUsuariDataTable = CType(MyBase.Clone,EmpresaUsuariDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EmpresaUsuariDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodi_Empresa = MyBase.Columns("Codi_Empresa")
            Me.columnCodi_Usuari = MyBase.Columns("Codi_Usuari")
            Me.columnIdOpcions_Prohibides = MyBase.Columns("IdOpcions_Prohibides")
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class EmpresaUsuariRow
        Inherits Global.System.Data.DataRow
        
        Private tableEmpresaUsuari As EmpresaUsuariDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEmpresaUsuari = CType(Me.Table,EmpresaUsuariDataTable)
        End Sub
        
        Public Property Codi_Empresa() As Integer
            Get
                Return CType(Me(Me.tableEmpresaUsuari.Codi_EmpresaColumn),Integer)
            End Get
            Set
                Me(Me.tableEmpresaUsuari.Codi_EmpresaColumn) = value
            End Set
        End Property
        
        Public Property Codi_Usuari() As Integer
            Get
                Return CType(Me(Me.tableEmpresaUsuari.Codi_UsuariColumn),Integer)
            End Get
            Set
                Me(Me.tableEmpresaUsuari.Codi_UsuariColumn) = value
            End Set
        End Property
        
        Public Property IdOpcions_Prohibides() As Integer
            Get
                Return CType(Me(Me.tableEmpresaUsuari.IdOpcions_ProhibidesColumn),Integer)
            End Get
            Set
                Me(Me.tableEmpresaUsuari.IdOpcions_ProhibidesColumn) = value
            End Set
        End Property
    End Class
    
    Public Delegate Sub EmpresaUsuariRowChangeEventHandler(ByVal sender As Object, ByVal e As EmpresaUsuariRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class EmpresaUsuariRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As EmpresaUsuariRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As EmpresaUsuariRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As EmpresaUsuariRow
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class EmpresesDataTable
        Inherits Global.System.Data.TypedTableBase(Of EmpresesRow)
        
        Public Overloads Function AddEmpresesRow(ByVal _Codi_Empresa As Integer, ByVal _Nom_Empresa As String, ByVal _Adreca As String, ByVal _CPostal As String, ByVal _Poblacio As String, ByVal _CIF As String, ByVal _Telefon As String, ByVal _Telefon2 As String, ByVal _Fax As String, ByVal _Adreca_Internet As String, ByVal _EMail_General As String, ByVal _Codi_Pais As Integer, ByVal _Codi_Divisa As String, ByVal _ArrodonimentDiv As Integer, ByVal _LogoEmpresaPetit As String, ByVal _LogoEmpresaGran As String) As EmpresesRow
            Dim rowEmpresesRow As EmpresesRow = CType(Me.NewRow,EmpresesRow)
            Dim columnValuesArray() As Object = New Object() {_Codi_Empresa, _Nom_Empresa, _Adreca, _CPostal, _Poblacio, _CIF, _Telefon, _Telefon2, _Fax, _Adreca_Internet, _EMail_General, _Codi_Pais, _Codi_Divisa, _ArrodonimentDiv, _LogoEmpresaPetit, _LogoEmpresaGran}
            rowEmpresesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowEmpresesRow)
            Return rowEmpresesRow
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class EmpresesRow
        Inherits Global.System.Data.DataRow
        
        Private tableEmpreses As EmpresesDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEmpreses = CType(Me.Table,EmpresesDataTable)
        End Sub
        
        Public Property Codi_Empresa() As Integer
            Get
                Return CType(Me(Me.tableEmpreses.Codi_EmpresaColumn),Integer)
            End Get
            Set
                Me(Me.tableEmpreses.Codi_EmpresaColumn) = value
            End Set
        End Property
        
        Public Property Nom_Empresa() As String
            Get
                Return CType(Me(Me.tableEmpreses.Nom_EmpresaColumn),String)
            End Get
            Set
                Me(Me.tableEmpreses.Nom_EmpresaColumn) = value
            End Set
        End Property
        
        Public Property Adreca() As String
            Get
                Return CType(Me(Me.tableEmpreses.AdrecaColumn),String)
            End Get
            Set
                Me(Me.tableEmpreses.AdrecaColumn) = value
            End Set
        End Property
        
        Public Property CPostal() As String
            Get
                Return CType(Me(Me.tableEmpreses.CPostalColumn),String)
            End Get
            Set
                Me(Me.tableEmpreses.CPostalColumn) = value
            End Set
        End Property
        
        Public Property Poblacio() As String
            Get
                Return CType(Me(Me.tableEmpreses.PoblacioColumn),String)
            End Get
            Set
                Me(Me.tableEmpreses.PoblacioColumn) = value
            End Set
        End Property
        
        Public Property CIF() As String
            Get
                Return CType(Me(Me.tableEmpreses.CIFColumn),String)
            End Get
            Set
                Me(Me.tableEmpreses.CIFColumn) = value
            End Set
        End Property
        
        Public Property Telefon() As String
            Get
                Return CType(Me(Me.tableEmpreses.TelefonColumn),String)
            End Get
            Set
                Me(Me.tableEmpreses.TelefonColumn) = value
            End Set
        End Property
        
        Public Property Telefon2() As String
            Get
                Return CType(Me(Me.tableEmpreses.Telefon2Column),String)
            End Get
            Set
                Me(Me.tableEmpreses.Telefon2Column) = value
            End Set
        End Property
        
        Public Property Fax() As String
            Get
                Return CType(Me(Me.tableEmpreses.FaxColumn),String)
            End Get
            Set
                Me(Me.tableEmpreses.FaxColumn) = value
            End Set
        End Property
        
        Public Property Adreca_Internet() As String
            Get
                Return CType(Me(Me.tableEmpreses.Adreca_InternetColumn),String)
            End Get
            Set
                Me(Me.tableEmpreses.Adreca_InternetColumn) = value
            End Set
        End Property
        
        Public Property EMail_General() As String
            Get
                Return CType(Me(Me.tableEmpreses.EMail_GeneralColumn),String)
            End Get
            Set
                Me(Me.tableEmpreses.EMail_GeneralColumn) = value
            End Set
        End Property
        
        Public Property Codi_Pais() As Integer
            Get
                Return CType(Me(Me.tableEmpreses.Codi_PaisColumn),Integer)
            End Get
            Set
                Me(Me.tableEmpreses.Codi_PaisColumn) = value
            End Set
        End Property
        
        Public Property Codi_Divisa() As String
            Get
                Return CType(Me(Me.tableEmpreses.Codi_DivisaColumn),String)
            End Get
            Set
                Me(Me.tableEmpreses.Codi_DivisaColumn) = value
            End Set
        End Property
        
        Public Property ArrodonimentDiv() As Integer
            Get
                Return CType(Me(Me.tableEmpreses.ArrodonimentDivColumn),Integer)
            End Get
            Set
                Me(Me.tableEmpreses.ArrodonimentDivColumn) = value
            End Set
        End Property
        
        Public Property LogoEmpresaPetit() As String
            Get
                Return CType(Me(Me.tableEmpreses.LogoEmpresaPetitColumn),String)
            End Get
            Set
                Me(Me.tableEmpreses.LogoEmpresaPetitColumn) = value
            End Set
        End Property
        
        Public Property LogoEmpresaGran() As String
            Get
                Return CType(Me(Me.tableEmpreses.LogoEmpresaGranColumn),String)
            End Get
            Set
                Me(Me.tableEmpreses.LogoEmpresaGranColumn) = value
            End Set
        End Property
    End Class
    
    Public Delegate Sub EmpresesRowChangeEventHandler(ByVal sender As Object, ByVal e As EmpresesRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class EmpresesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As EmpresesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As EmpresesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As EmpresesRow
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class ExercicisDataTable
        Inherits Global.System.Data.TypedTableBase(Of ExercicisRow)
        
        Public Overloads Function AddExercicisRow(ByVal _IdExercici As Long, ByVal _IdEmpresa As Long, ByVal _DataInici As Date, ByVal _DataFinal As Date, ByVal _EstatExercici As String, ByVal _Tipus As String, ByVal _NomExercici As String) As ExercicisRow
            Dim rowExercicisRow As ExercicisRow = CType(Me.NewRow,ExercicisRow)
            Dim columnValuesArray() As Object = New Object() {_IdExercici, _IdEmpresa, _DataInici, _DataFinal, _EstatExercici, _Tipus, _NomExercici}
            rowExercicisRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowExercicisRow)
            Return rowExercicisRow
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ExercicisRow
        Inherits Global.System.Data.DataRow
        
        Private tableExercicis As ExercicisDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableExercicis = CType(Me.Table,ExercicisDataTable)
        End Sub
        
        Public Property IdExercici() As Long
            Get
                Return CType(Me(Me.tableExercicis.IdExerciciColumn),Long)
            End Get
            Set
                Me(Me.tableExercicis.IdExerciciColumn) = value
            End Set
        End Property
        
        Public Property IdEmpresa() As Long
            Get
                Return CType(Me(Me.tableExercicis.IdEmpresaColumn),Long)
            End Get
            Set
                Me(Me.tableExercicis.IdEmpresaColumn) = value
            End Set
        End Property
        
        Public Property DataInici() As Date
            Get
                Return CType(Me(Me.tableExercicis.DataIniciColumn),Date)
            End Get
            Set
                Me(Me.tableExercicis.DataIniciColumn) = value
            End Set
        End Property
        
        Public Property DataFinal() As Date
            Get
                Return CType(Me(Me.tableExercicis.DataFinalColumn),Date)
            End Get
            Set
                Me(Me.tableExercicis.DataFinalColumn) = value
            End Set
        End Property
        
        Public Property EstatExercici() As String
            Get
                Return CType(Me(Me.tableExercicis.EstatExerciciColumn),String)
            End Get
            Set
                Me(Me.tableExercicis.EstatExerciciColumn) = value
            End Set
        End Property
        
        Public Property Tipus() As String
            Get
                Return CType(Me(Me.tableExercicis.TipusColumn),String)
            End Get
            Set
                Me(Me.tableExercicis.TipusColumn) = value
            End Set
        End Property
        
        Public Property NomExercici() As String
            Get
                Return CType(Me(Me.tableExercicis.NomExerciciColumn),String)
            End Get
            Set
                Me(Me.tableExercicis.NomExerciciColumn) = value
            End Set
        End Property
    End Class
    
    Public Delegate Sub ExercicisRowChangeEventHandler(ByVal sender As Object, ByVal e As ExercicisRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ExercicisRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ExercicisRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As ExercicisRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As ExercicisRow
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class FitxersOperacionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of FitxersOperacionsRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "FitxersOperacions"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property
        
        Public ReadOnly Property OperacioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOperacio
            End Get
        End Property
        
        Public ReadOnly Property NomFitxerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomFitxer
            End Get
        End Property
        
        Public ReadOnly Property RutaFitxerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRutaFitxer
            End Get
        End Property
        
        Public ReadOnly Property IdEmpresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdEmpresa
            End Get
        End Property
        
        Public ReadOnly Property NomExerciciColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomExercici
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As FitxersOperacionsRow
            Get
                Return CType(Me.Rows(index),FitxersOperacionsRow)
            End Get
        End Property
        
        Public Overloads Sub AddFitxersOperacionsRow(ByVal row As FitxersOperacionsRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddFitxersOperacionsRow(ByVal _Operacio As Long, ByVal _NomFitxer As String, ByVal _RutaFitxer As String, ByVal _IdEmpresa As Long, ByVal _NomExercici As String) As FitxersOperacionsRow
            Dim rowFitxersOperacionsRow As FitxersOperacionsRow = CType(Me.NewRow,FitxersOperacionsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, _Operacio, _NomFitxer, _RutaFitxer, _IdEmpresa, _NomExercici}
            rowFitxersOperacionsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFitxersOperacionsRow)
            Return rowFitxersOperacionsRow
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FitxersOperacionsDataTable = CType(MyBase.Clone,FitxersOperacionsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FitxersOperacionsDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnOperacio = MyBase.Columns("Operacio")
            Me.columnNomFitxer = MyBase.Columns("NomFitxer")
            Me.columnRutaFitxer = MyBase.Columns("RutaFitxer")
            Me.columnIdEmpresa = MyBase.Columns("IdEmpresa")
            Me.columnNomExercici = MyBase.Columns("NomExercici")
        End Sub
        
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnOperacio = New Global.System.Data.DataColumn("Operacio", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperacio)
            Me.columnNomFitxer = New Global.System.Data.DataColumn("NomFitxer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomFitxer)
            Me.columnRutaFitxer = New Global.System.Data.DataColumn("RutaFitxer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRutaFitxer)
            Me.columnIdEmpresa = New Global.System.Data.DataColumn("IdEmpresa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdEmpresa)
            Me.columnNomExercici = New Global.System.Data.DataColumn("NomExercici", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomExercici)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AutoIncrement = true
            Me.columnid.AutoIncrementSeed = -1
            Me.columnid.AutoIncrementStep = -1
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
            Me.columnNomFitxer.MaxLength = 255
            Me.columnRutaFitxer.MaxLength = 255
            Me.columnNomExercici.MaxLength = 11
        End Sub
        
        Public Function NewFitxersOperacionsRow() As FitxersOperacionsRow
            Return CType(Me.NewRow,FitxersOperacionsRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FitxersOperacionsRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FitxersOperacionsRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.FitxersOperacionsRowChangedEvent) Is Nothing) Then
                RaiseEvent FitxersOperacionsRowChanged(Me, New FitxersOperacionsRowChangeEvent(CType(e.Row,FitxersOperacionsRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.FitxersOperacionsRowChangingEvent) Is Nothing) Then
                RaiseEvent FitxersOperacionsRowChanging(Me, New FitxersOperacionsRowChangeEvent(CType(e.Row,FitxersOperacionsRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.FitxersOperacionsRowDeletedEvent) Is Nothing) Then
                RaiseEvent FitxersOperacionsRowDeleted(Me, New FitxersOperacionsRowChangeEvent(CType(e.Row,FitxersOperacionsRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.FitxersOperacionsRowDeletingEvent) Is Nothing) Then
                RaiseEvent FitxersOperacionsRowDeleting(Me, New FitxersOperacionsRowChangeEvent(CType(e.Row,FitxersOperacionsRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveFitxersOperacionsRow(ByVal row As FitxersOperacionsRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class FitxersOperacionsRow
        Inherits Global.System.Data.DataRow
        
        Private tableFitxersOperacions As FitxersOperacionsDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFitxersOperacions = CType(Me.Table,FitxersOperacionsDataTable)
        End Sub
        
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableFitxersOperacions.idColumn),Long)
            End Get
            Set
                Me(Me.tableFitxersOperacions.idColumn) = value
            End Set
        End Property
        
        Public Property Operacio() As Long
            Get
                Return CType(Me(Me.tableFitxersOperacions.OperacioColumn),Long)
            End Get
            Set
                Me(Me.tableFitxersOperacions.OperacioColumn) = value
            End Set
        End Property
        
        Public Property NomFitxer() As String
            Get
                Return CType(Me(Me.tableFitxersOperacions.NomFitxerColumn),String)
            End Get
            Set
                Me(Me.tableFitxersOperacions.NomFitxerColumn) = value
            End Set
        End Property
        
        Public Property RutaFitxer() As String
            Get
                Return CType(Me(Me.tableFitxersOperacions.RutaFitxerColumn),String)
            End Get
            Set
                Me(Me.tableFitxersOperacions.RutaFitxerColumn) = value
            End Set
        End Property
        
        Public Property IdEmpresa() As Long
            Get
                Return CType(Me(Me.tableFitxersOperacions.IdEmpresaColumn),Long)
            End Get
            Set
                Me(Me.tableFitxersOperacions.IdEmpresaColumn) = value
            End Set
        End Property
        
        Public Property NomExercici() As String
            Get
                Return CType(Me(Me.tableFitxersOperacions.NomExerciciColumn),String)
            End Get
            Set
                Me(Me.tableFitxersOperacions.NomExerciciColumn) = value
            End Set
        End Property
        
        Public Function IsOperacioNull() As Boolean
            Return Me.IsNull(Me.tableFitxersOperacions.OperacioColumn)
        End Function
        
        Public Sub SetOperacioNull()
            Me(Me.tableFitxersOperacions.OperacioColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNomFitxerNull() As Boolean
            Return Me.IsNull(Me.tableFitxersOperacions.NomFitxerColumn)
        End Function
        
        Public Sub SetNomFitxerNull()
            Me(Me.tableFitxersOperacions.NomFitxerColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsRutaFitxerNull() As Boolean
            Return Me.IsNull(Me.tableFitxersOperacions.RutaFitxerColumn)
        End Function
        
        Public Sub SetRutaFitxerNull()
            Me(Me.tableFitxersOperacions.RutaFitxerColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsIdEmpresaNull() As Boolean
            Return Me.IsNull(Me.tableFitxersOperacions.IdEmpresaColumn)
        End Function
        
        Public Sub SetIdEmpresaNull()
            Me(Me.tableFitxersOperacions.IdEmpresaColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNomExerciciNull() As Boolean
            Return Me.IsNull(Me.tableFitxersOperacions.NomExerciciColumn)
        End Function
        
        Public Sub SetNomExerciciNull()
            Me(Me.tableFitxersOperacions.NomExerciciColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    Public Delegate Sub FitxersOperacionsRowChangeEventHandler(ByVal sender As Object, ByVal e As FitxersOperacionsRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class FitxersOperacionsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As FitxersOperacionsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As FitxersOperacionsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As FitxersOperacionsRow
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class MarcaAmortitzacionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of MarcaAmortitzacionsRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "MarcaAmortitzacions"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property NumAmortitzacioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumAmortitzacio
            End Get
        End Property
        
        Public ReadOnly Property GenerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGener
            End Get
        End Property
        
        Public ReadOnly Property FebrerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFebrer
            End Get
        End Property
        
        Public ReadOnly Property MarcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMarc
            End Get
        End Property
        
        Public ReadOnly Property AbrilColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAbril
            End Get
        End Property
        
        Public ReadOnly Property MaigColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaig
            End Get
        End Property
        
        Public ReadOnly Property JunyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJuny
            End Get
        End Property
        
        Public ReadOnly Property JuliolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJuliol
            End Get
        End Property
        
        Public ReadOnly Property AgostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAgost
            End Get
        End Property
        
        Public ReadOnly Property SetembreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSetembre
            End Get
        End Property
        
        Public ReadOnly Property OctubreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOctubre
            End Get
        End Property
        
        Public ReadOnly Property NovembreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNovembre
            End Get
        End Property
        
        Public ReadOnly Property DesembreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesembre
            End Get
        End Property
        
        Public ReadOnly Property IdEmpresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdEmpresa
            End Get
        End Property
        
        Public ReadOnly Property AnoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAno
            End Get
        End Property
        
        Public ReadOnly Property NomExerciciColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomExercici
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MarcaAmortitzacionsRow
        Inherits Global.System.Data.DataRow
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMarcaAmortitzacions = CType(Me.Table,MarcaAmortitzacionsDataTable)
        End Sub
        
        Public Property NumAmortitzacio() As Long
            Get
                Return CType(Me(Me.tableMarcaAmortitzacions.NumAmortitzacioColumn),Long)
            End Get
            Set
                Me(Me.tableMarcaAmortitzacions.NumAmortitzacioColumn) = value
            End Set
        End Property
    End Class
    
    Public Delegate Sub MarcaAmortitzacionsRowChangeEventHandler(ByVal sender As Object, ByVal e As MarcaAmortitzacionsRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class MarcaAmortitzacionsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MarcaAmortitzacionsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As MarcaAmortitzacionsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As MarcaAmortitzacionsRow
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
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MarcaOpePredefiRow
        Inherits Global.System.Data.DataRow
        
        Public Property Desembre() As Short
            Get
                Return CType(Me(Me.tableMarcaOpePredefi.DesembreColumn),Short)
            End Get
            Set
                Me(Me.tableMarcaOpePredefi.DesembreColumn) = value
            End Set
        End Property
        
        Public Property IdEmpresa() As Long
            Get
                Return CType(Me(Me.tableMarcaOpePredefi.IdEmpresaColumn),Long)
            End Get
            Set
                Me(Me.tableMarcaOpePredefi.IdEmpresaColumn) = value
            End Set
        End Property
        
        Public Property Ano() As Long
            Get
                Return CType(Me(Me.tableMarcaOpePredefi.AnoColumn),Long)
            End Get
            Set
                Me(Me.tableMarcaOpePredefi.AnoColumn) = value
            End Set
        End Property
        
        Public Property NomExercici() As String
            Get
                Return CType(Me(Me.tableMarcaOpePredefi.NomExerciciColumn),String)
            End Get
            Set
                Me(Me.tableMarcaOpePredefi.NomExerciciColumn) = value
            End Set
        End Property
    End Class
    
    Public Delegate Sub MarcaOpePredefiRowChangeEventHandler(ByVal sender As Object, ByVal e As MarcaOpePredefiRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class MarcaOpePredefiRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MarcaOpePredefiRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As MarcaOpePredefiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As MarcaOpePredefiRow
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class MonedaDataTable
        Inherits Global.System.Data.TypedTableBase(Of MonedaRow)
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MonedaRowChangedEvent) Is Nothing) Then
                RaiseEvent MonedaRowChanged(Me, New MonedaRowChangeEvent(CType(e.Row,MonedaRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MonedaRowChangingEvent) Is Nothing) Then
                RaiseEvent MonedaRowChanging(Me, New MonedaRowChangeEvent(CType(e.Row,MonedaRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MonedaRowDeletedEvent) Is Nothing) Then
                RaiseEvent MonedaRowDeleted(Me, New MonedaRowChangeEvent(CType(e.Row,MonedaRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MonedaRowDeletingEvent) Is Nothing) Then
                RaiseEvent MonedaRowDeleting(Me, New MonedaRowChangeEvent(CType(e.Row,MonedaRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveMonedaRow(ByVal row As MonedaRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MonedaRow
        Inherits Global.System.Data.DataRow
        
        Private tableMoneda As MonedaDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMoneda = CType(Me.Table,MonedaDataTable)
        End Sub
        
        Public Property id() As Long
            Get
                Return CType(Me(Me.tableMoneda.idColumn),Long)
            End Get
            Set
                Me(Me.tableMoneda.idColumn) = value
            End Set
        End Property
        
        Public Property Simbol() As String
            Get
                Return CType(Me(Me.tableMoneda.SimbolColumn),String)
            End Get
            Set
                Me(Me.tableMoneda.SimbolColumn) = value
            End Set
        End Property
        
        Public Property NomMoneda() As String
            Get
                Return CType(Me(Me.tableMoneda.NomMonedaColumn),String)
            End Get
            Set
                Me(Me.tableMoneda.NomMonedaColumn) = value
            End Set
        End Property
        
        Public Property Valor() As Double
            Get
                Return CType(Me(Me.tableMoneda.ValorColumn),Double)
            End Get
            Set
                Me(Me.tableMoneda.ValorColumn) = value
            End Set
        End Property
        
        Public Property DataActuaVal() As Date
            Get
                Return CType(Me(Me.tableMoneda.DataActuaValColumn),Date)
            End Get
            Set
                Me(Me.tableMoneda.DataActuaValColumn) = value
            End Set
        End Property
        
        Public Property GeneraDivisa() As String
            Get
                Return CType(Me(Me.tableMoneda.GeneraDivisaColumn),String)
            End Get
            Set
                Me(Me.tableMoneda.GeneraDivisaColumn) = value
            End Set
        End Property
        
        Public Property IdEmpresa() As Long
            Get
                Return CType(Me(Me.tableMoneda.IdEmpresaColumn),Long)
            End Get
            Set
                Me(Me.tableMoneda.IdEmpresaColumn) = value
            End Set
        End Property
        
        Public Property NomExercici() As String
            Get
                Return CType(Me(Me.tableMoneda.NomExerciciColumn),String)
            End Get
            Set
                Me(Me.tableMoneda.NomExerciciColumn) = value
            End Set
        End Property
    End Class
    
    Public Delegate Sub MonedaRowChangeEventHandler(ByVal sender As Object, ByVal e As MonedaRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class MonedaRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MonedaRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As MonedaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As MonedaRow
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class OpcionsMenuDataTable
        Inherits Global.System.Data.TypedTableBase(Of OpcionsMenuRow)
        
        Private columnIdOpc As Global.System.Data.DataColumn
        
        Private columnNumOpcio As Global.System.Data.DataColumn
        
        Private columnCatala As Global.System.Data.DataColumn
        
        Private columnCastella As Global.System.Data.DataColumn
        
        Private columnFrances As Global.System.Data.DataColumn
        
        Private columnNomForm As Global.System.Data.DataColumn
        
        Public Event OpcionsMenuRowChanging As OpcionsMenuRowChangeEventHandler
        
        Public Event OpcionsMenuRowChanged As OpcionsMenuRowChangeEventHandler
        
        Public Event OpcionsMenuRowDeleting As OpcionsMenuRowChangeEventHandler
        
        Public Event OpcionsMenuRowDeleted As OpcionsMenuRowChangeEventHandler
        
        Public Sub New()
            MyBase.New
            Me.TableName = "OpcionsMenu"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property IdOpcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdOpc
            End Get
        End Property
        
        Public ReadOnly Property NumOpcioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumOpcio
            End Get
        End Property
        
        Public ReadOnly Property CatalaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCatala
            End Get
        End Property
        
        Public ReadOnly Property CastellaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCastella
            End Get
        End Property
        
        Public ReadOnly Property FrancesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFrances
            End Get
        End Property
        
        Public ReadOnly Property NomFormColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomForm
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As OpcionsMenuRow
            Get
                Return CType(Me.Rows(index),OpcionsMenuRow)
            End Get
        End Property
        
        Public Overloads Sub AddOpcionsMenuRow(ByVal row As OpcionsMenuRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddOpcionsMenuRow(ByVal _IdOpc As Integer, ByVal _NumOpcio As Integer, ByVal _Catala As String, ByVal _Castella As String, ByVal _Frances As String, ByVal _NomForm As String) As OpcionsMenuRow
            Dim rowOpcionsMenuRow As OpcionsMenuRow = CType(Me.NewRow,OpcionsMenuRow)
            Dim columnValuesArray() As Object = New Object() {_IdOpc, _NumOpcio, _Catala, _Castella, _Frances, _NomForm}
            rowOpcionsMenuRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowOpcionsMenuRow)
            Return rowOpcionsMenuRow
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As OpcionsMenuDataTable = CType(MyBase.Clone,OpcionsMenuDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New OpcionsMenuDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnIdOpc = MyBase.Columns("IdOpc")
            Me.columnNumOpcio = MyBase.Columns("NumOpcio")
            Me.columnCatala = MyBase.Columns("Catala")
            Me.columnCastella = MyBase.Columns("Castella")
            Me.columnFrances = MyBase.Columns("Frances")
            Me.columnNomForm = MyBase.Columns("NomForm")
        End Sub
        
        Private Sub InitClass()
            Me.columnIdOpc = New Global.System.Data.DataColumn("IdOpc", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdOpc)
            Me.columnNumOpcio = New Global.System.Data.DataColumn("NumOpcio", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumOpcio)
            Me.columnCatala = New Global.System.Data.DataColumn("Catala", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCatala)
            Me.columnCastella = New Global.System.Data.DataColumn("Castella", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCastella)
            Me.columnFrances = New Global.System.Data.DataColumn("Frances", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFrances)
            Me.columnNomForm = New Global.System.Data.DataColumn("NomForm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomForm)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIdOpc}, true))
            Me.columnIdOpc.AllowDBNull = false
            Me.columnIdOpc.Unique = true
            Me.columnCatala.MaxLength = 27
            Me.columnCastella.MaxLength = 60
            Me.columnFrances.MaxLength = 60
            Me.columnNomForm.MaxLength = 36
        End Sub
        
        Public Function NewOpcionsMenuRow() As OpcionsMenuRow
            Return CType(Me.NewRow,OpcionsMenuRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New OpcionsMenuRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(OpcionsMenuRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.OpcionsMenuRowChangedEvent) Is Nothing) Then
                RaiseEvent OpcionsMenuRowChanged(Me, New OpcionsMenuRowChangeEvent(CType(e.Row,OpcionsMenuRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.OpcionsMenuRowChangingEvent) Is Nothing) Then
                RaiseEvent OpcionsMenuRowChanging(Me, New OpcionsMenuRowChangeEvent(CType(e.Row,OpcionsMenuRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.OpcionsMenuRowDeletedEvent) Is Nothing) Then
                RaiseEvent OpcionsMenuRowDeleted(Me, New OpcionsMenuRowChangeEvent(CType(e.Row,OpcionsMenuRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.OpcionsMenuRowDeletingEvent) Is Nothing) Then
                RaiseEvent OpcionsMenuRowDeleting(Me, New OpcionsMenuRowChangeEvent(CType(e.Row,OpcionsMenuRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveOpcionsMenuRow(ByVal row As OpcionsMenuRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class OpcionsMenuRow
        Inherits Global.System.Data.DataRow
        
        Private tableOpcionsMenu As OpcionsMenuDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOpcionsMenu = CType(Me.Table,OpcionsMenuDataTable)
        End Sub
        
        Public Property IdOpc() As Integer
            Get
                Return CType(Me(Me.tableOpcionsMenu.IdOpcColumn),Integer)
            End Get
            Set
                Me(Me.tableOpcionsMenu.IdOpcColumn) = value
            End Set
        End Property
        
        Public Property NumOpcio() As Integer
            Get
                Return CType(Me(Me.tableOpcionsMenu.NumOpcioColumn),Integer)
            End Get
            Set
                Me(Me.tableOpcionsMenu.NumOpcioColumn) = value
            End Set
        End Property
        
        Public Property Catala() As String
            Get
                Return CType(Me(Me.tableOpcionsMenu.CatalaColumn),String)
            End Get
            Set
                Me(Me.tableOpcionsMenu.CatalaColumn) = value
            End Set
        End Property
        
        Public Property Castella() As String
            Get
                Return CType(Me(Me.tableOpcionsMenu.CastellaColumn),String)
            End Get
            Set
                Me(Me.tableOpcionsMenu.CastellaColumn) = value
            End Set
        End Property
        
        Public Property Frances() As String
            Get
                Return CType(Me(Me.tableOpcionsMenu.FrancesColumn),String)
            End Get
            Set
                Me(Me.tableOpcionsMenu.FrancesColumn) = value
            End Set
        End Property
        
        Public Property NomForm() As String
            Get
                Return CType(Me(Me.tableOpcionsMenu.NomFormColumn),String)
            End Get
            Set
                Me(Me.tableOpcionsMenu.NomFormColumn) = value
            End Set
        End Property
        
        Public Function IsNumOpcioNull() As Boolean
            Return Me.IsNull(Me.tableOpcionsMenu.NumOpcioColumn)
        End Function
        
        Public Sub SetNumOpcioNull()
            Me(Me.tableOpcionsMenu.NumOpcioColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCatalaNull() As Boolean
            Return Me.IsNull(Me.tableOpcionsMenu.CatalaColumn)
        End Function
        
        Public Sub SetCatalaNull()
            Me(Me.tableOpcionsMenu.CatalaColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCastellaNull() As Boolean
            Return Me.IsNull(Me.tableOpcionsMenu.CastellaColumn)
        End Function
        
        Public Sub SetCastellaNull()
            Me(Me.tableOpcionsMenu.CastellaColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFrancesNull() As Boolean
            Return Me.IsNull(Me.tableOpcionsMenu.FrancesColumn)
        End Function
        
        Public Sub SetFrancesNull()
            Me(Me.tableOpcionsMenu.FrancesColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNomFormNull() As Boolean
            Return Me.IsNull(Me.tableOpcionsMenu.NomFormColumn)
        End Function
        
        Public Sub SetNomFormNull()
            Me(Me.tableOpcionsMenu.NomFormColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    Public Delegate Sub OpcionsMenuRowChangeEventHandler(ByVal sender As Object, ByVal e As OpcionsMenuRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class OpcionsMenuRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As OpcionsMenuRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As OpcionsMenuRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As OpcionsMenuRow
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class OpePredefiDataTable
        Inherits Global.System.Data.TypedTableBase(Of OpePredefiRow)
        
        Public Overloads Function AddOpePredefiRow(ByVal _Operacio As Long, ByVal _Apunt As Integer, ByVal _Dates As String, ByVal _DataMax As String, ByVal _Moneda As String, ByVal _Canvi As Double, ByVal _Compte As String, ByVal _Clau As String, ByVal _Debit As Double, ByVal _Venciment As String, ByVal _EstatOperacio As String, ByVal _Usuari As String, ByVal _Credit As Double, ByVal _NomExercici As String, ByVal _CentreCost As String, ByVal _id As Integer, ByVal _Concepte As String, ByVal _Conciliat As String, ByVal _DescCompte As String, ByVal _Import As Double, ByVal _IdEmpresa As Long) As OpePredefiRow
            Dim rowOpePredefiRow As OpePredefiRow = CType(Me.NewRow,OpePredefiRow)
            Dim columnValuesArray() As Object = New Object() {_Operacio, _Apunt, _Dates, _DataMax, _Moneda, _Canvi, _Compte, _Clau, _Debit, _Venciment, _EstatOperacio, _Usuari, _Credit, _NomExercici, _CentreCost, _id, _Concepte, _Conciliat, _DescCompte, _Import, _IdEmpresa}
            rowOpePredefiRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowOpePredefiRow)
            Return rowOpePredefiRow
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class OpePredefiRow
        Inherits Global.System.Data.DataRow
        
        Private tableOpePredefi As OpePredefiDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOpePredefi = CType(Me.Table,OpePredefiDataTable)
        End Sub
        
        Public Property Operacio() As Long
            Get
                Return CType(Me(Me.tableOpePredefi.OperacioColumn),Long)
            End Get
            Set
                Me(Me.tableOpePredefi.OperacioColumn) = value
            End Set
        End Property
        
        Public Property Apunt() As Integer
            Get
                Return CType(Me(Me.tableOpePredefi.ApuntColumn),Integer)
            End Get
            Set
                Me(Me.tableOpePredefi.ApuntColumn) = value
            End Set
        End Property
        
        Public Property Dates() As String
            Get
                Return CType(Me(Me.tableOpePredefi.DatesColumn),String)
            End Get
            Set
                Me(Me.tableOpePredefi.DatesColumn) = value
            End Set
        End Property
        
        Public Property DataMax() As String
            Get
                Return CType(Me(Me.tableOpePredefi.DataMaxColumn),String)
            End Get
            Set
                Me(Me.tableOpePredefi.DataMaxColumn) = value
            End Set
        End Property
        
        Public Property Moneda() As String
            Get
                Return CType(Me(Me.tableOpePredefi.MonedaColumn),String)
            End Get
            Set
                Me(Me.tableOpePredefi.MonedaColumn) = value
            End Set
        End Property
        
        Public Property Canvi() As Double
            Get
                Return CType(Me(Me.tableOpePredefi.CanviColumn),Double)
            End Get
            Set
                Me(Me.tableOpePredefi.CanviColumn) = value
            End Set
        End Property
        
        Public Property Compte() As String
            Get
                Return CType(Me(Me.tableOpePredefi.CompteColumn),String)
            End Get
            Set
                Me(Me.tableOpePredefi.CompteColumn) = value
            End Set
        End Property
        
        Public Property Clau() As String
            Get
                Return CType(Me(Me.tableOpePredefi.ClauColumn),String)
            End Get
            Set
                Me(Me.tableOpePredefi.ClauColumn) = value
            End Set
        End Property
        
        Public Property Debit() As Double
            Get
                Return CType(Me(Me.tableOpePredefi.DebitColumn),Double)
            End Get
            Set
                Me(Me.tableOpePredefi.DebitColumn) = value
            End Set
        End Property
        
        Public Property Venciment() As String
            Get
                Return CType(Me(Me.tableOpePredefi.VencimentColumn),String)
            End Get
            Set
                Me(Me.tableOpePredefi.VencimentColumn) = value
            End Set
        End Property
        
        Public Property EstatOperacio() As String
            Get
                Return CType(Me(Me.tableOpePredefi.EstatOperacioColumn),String)
            End Get
            Set
                Me(Me.tableOpePredefi.EstatOperacioColumn) = value
            End Set
        End Property
        
        Public Property Usuari() As String
            Get
                Return CType(Me(Me.tableOpePredefi.UsuariColumn),String)
            End Get
            Set
                Me(Me.tableOpePredefi.UsuariColumn) = value
            End Set
        End Property
        
        Public Property Credit() As Double
            Get
                Return CType(Me(Me.tableOpePredefi.CreditColumn),Double)
            End Get
            Set
                Me(Me.tableOpePredefi.CreditColumn) = value
            End Set
        End Property
        
        Public Property NomExercici() As String
            Get
                Return CType(Me(Me.tableOpePredefi.NomExerciciColumn),String)
            End Get
            Set
                Me(Me.tableOpePredefi.NomExerciciColumn) = value
            End Set
        End Property
        
        Public Property CentreCost() As String
            Get
                Return CType(Me(Me.tableOpePredefi.CentreCostColumn),String)
            End Get
            Set
                Me(Me.tableOpePredefi.CentreCostColumn) = value
            End Set
        End Property
        
        Public Property id() As Integer
            Get
                Return CType(Me(Me.tableOpePredefi.idColumn),Integer)
            End Get
            Set
                Me(Me.tableOpePredefi.idColumn) = value
            End Set
        End Property
        
        Public Property Concepte() As String
            Get
                Return CType(Me(Me.tableOpePredefi.ConcepteColumn),String)
            End Get
            Set
                Me(Me.tableOpePredefi.ConcepteColumn) = value
            End Set
        End Property
        
        Public Property Conciliat() As String
            Get
                Return CType(Me(Me.tableOpePredefi.ConciliatColumn),String)
            End Get
            Set
                Me(Me.tableOpePredefi.ConciliatColumn) = value
            End Set
        End Property
        
        Public Property DescCompte() As String
            Get
                Return CType(Me(Me.tableOpePredefi.DescCompteColumn),String)
            End Get
            Set
                Me(Me.tableOpePredefi.DescCompteColumn) = value
            End Set
        End Property
        
        Public Property Import() As Double
            Get
                Return CType(Me(Me.tableOpePredefi.ImportColumn),Double)
            End Get
            Set
                Me(Me.tableOpePredefi.ImportColumn) = value
            End Set
        End Property
        
        Public Property IdEmpresa() As Long
            Get
                Return CType(Me(Me.tableOpePredefi.IdEmpresaColumn),Long)
            End Get
            Set
                Me(Me.tableOpePredefi.IdEmpresaColumn) = value
            End Set
        End Property
    End Class
    
    Public Delegate Sub OpePredefiRowChangeEventHandler(ByVal sender As Object, ByVal e As OpePredefiRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class OpePredefiRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As OpePredefiRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As OpePredefiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As OpePredefiRow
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class PaissosDataTable
        Inherits Global.System.Data.TypedTableBase(Of PaissosRow)
        
        Public Event PaissosRowChanging As PaissosRowChangeEventHandler
        
        Public Event PaissosRowChanged As PaissosRowChangeEventHandler
        
        Public Event PaissosRowDeleting As PaissosRowChangeEventHandler
        
        Public Event PaissosRowDeleted As PaissosRowChangeEventHandler
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Paissos"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodiPaisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodiPais
            End Get
        End Property
        
        Public ReadOnly Property NomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNom
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As PaissosRow
            Get
                Return CType(Me.Rows(index),PaissosRow)
            End Get
        End Property
        
        Public Overloads Sub AddPaissosRow(ByVal row As PaissosRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddPaissosRow(ByVal _CodiPais As Integer, ByVal _Nom As String) As PaissosRow
            Dim rowPaissosRow As PaissosRow = CType(Me.NewRow,PaissosRow)
            Dim columnValuesArray() As Object = New Object() {_CodiPais, _Nom}
            rowPaissosRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPaissosRow)
            Return rowPaissosRow
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PaissosDataTable = CType(MyBase.Clone,PaissosDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PaissosDataTable()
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
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodiPais}, true))
            Me.columnCodiPais.AllowDBNull = false
            Me.columnCodiPais.Unique = true
            Me.columnNom.MaxLength = 100
        End Sub
        
        Public Function NewPaissosRow() As PaissosRow
            Return CType(Me.NewRow,PaissosRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PaissosRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PaissosRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PaissosRowChangedEvent) Is Nothing) Then
                RaiseEvent PaissosRowChanged(Me, New PaissosRowChangeEvent(CType(e.Row,PaissosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PaissosRowChangingEvent) Is Nothing) Then
                RaiseEvent PaissosRowChanging(Me, New PaissosRowChangeEvent(CType(e.Row,PaissosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PaissosRowDeletedEvent) Is Nothing) Then
                RaiseEvent PaissosRowDeleted(Me, New PaissosRowChangeEvent(CType(e.Row,PaissosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PaissosRowDeletingEvent) Is Nothing) Then
                RaiseEvent PaissosRowDeleting(Me, New PaissosRowChangeEvent(CType(e.Row,PaissosRow), e.Action))
            End If
        End Sub
        
        Public Sub RemovePaissosRow(ByVal row As PaissosRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class PaissosRow
        Inherits Global.System.Data.DataRow
        
        Private tablePaissos As PaissosDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePaissos = CType(Me.Table,PaissosDataTable)
        End Sub
        
        Public Property CodiPais() As Integer
            Get
                Return CType(Me(Me.tablePaissos.CodiPaisColumn),Integer)
            End Get
            Set
                Me(Me.tablePaissos.CodiPaisColumn) = value
            End Set
        End Property
        
        Public Property Nom() As String
            Get
                Return CType(Me(Me.tablePaissos.NomColumn),String)
            End Get
            Set
                Me(Me.tablePaissos.NomColumn) = value
            End Set
        End Property
        
        Public Function IsNomNull() As Boolean
            Return Me.IsNull(Me.tablePaissos.NomColumn)
        End Function
        
        Public Sub SetNomNull()
            Me(Me.tablePaissos.NomColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    Public Delegate Sub PaissosRowChangeEventHandler(ByVal sender As Object, ByVal e As PaissosRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class PaissosRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As PaissosRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As PaissosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As PaissosRow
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class PlaCompteDataTable
        Inherits Global.System.Data.TypedTableBase(Of PlaCompteRow)
        
        Private columnCompte As Global.System.Data.DataColumn
        
        Private columnDesignacio As Global.System.Data.DataColumn
        
        Private columnCompteSuperior As Global.System.Data.DataColumn
        
        Private columnMulti As Global.System.Data.DataColumn
        
        Private columnActiu As Global.System.Data.DataColumn
        
        Private columnAdreca As Global.System.Data.DataColumn
        
        Private columnPoblacio As Global.System.Data.DataColumn
        
        Private columnPais As Global.System.Data.DataColumn
        
        Private columnBanc As Global.System.Data.DataColumn
        
        Private columnIdEmpresa As Global.System.Data.DataColumn
        
        Private columnCompteBanc As Global.System.Data.DataColumn
        
        Private columnSwift As Global.System.Data.DataColumn
        
        Private columnNomExercici As Global.System.Data.DataColumn
        
        Private columnId As Global.System.Data.DataColumn
        
        Private columnFormaPagament As Global.System.Data.DataColumn
        
        Private columnTelefon As Global.System.Data.DataColumn
        
        Private columnMobil As Global.System.Data.DataColumn
        
        Private columnFax As Global.System.Data.DataColumn
        
        Private columnMail As Global.System.Data.DataColumn
        
        Private columnComentari As Global.System.Data.DataColumn
        
        Private columnNRT As Global.System.Data.DataColumn
        
        Private columnNomFiscal As Global.System.Data.DataColumn
        
        Public Event PlaCompteRowChanging As PlaCompteRowChangeEventHandler
        
        Public Event PlaCompteRowChanged As PlaCompteRowChangeEventHandler
        
        Public Event PlaCompteRowDeleting As PlaCompteRowChangeEventHandler
        
        Public Event PlaCompteRowDeleted As PlaCompteRowChangeEventHandler
        
        Public Sub New()
            MyBase.New
            Me.TableName = "PlaCompte"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CompteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompte
            End Get
        End Property
        
        Public ReadOnly Property DesignacioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesignacio
            End Get
        End Property
        
        Public ReadOnly Property CompteSuperiorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompteSuperior
            End Get
        End Property
        
        Public ReadOnly Property MultiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMulti
            End Get
        End Property
        
        Public ReadOnly Property ActiuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActiu
            End Get
        End Property
        
        Public ReadOnly Property AdrecaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdreca
            End Get
        End Property
        
        Public ReadOnly Property PoblacioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPoblacio
            End Get
        End Property
        
        Public ReadOnly Property PaisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPais
            End Get
        End Property
        
        Public ReadOnly Property BancColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBanc
            End Get
        End Property
        
        Public ReadOnly Property IdEmpresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdEmpresa
            End Get
        End Property
        
        Public ReadOnly Property CompteBancColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompteBanc
            End Get
        End Property
        
        Public ReadOnly Property SwiftColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSwift
            End Get
        End Property
        
        Public ReadOnly Property NomExerciciColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomExercici
            End Get
        End Property
        
        Public ReadOnly Property IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnId
            End Get
        End Property
        
        Public ReadOnly Property FormaPagamentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormaPagament
            End Get
        End Property
        
        Public ReadOnly Property TelefonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTelefon
            End Get
        End Property
        
        Public ReadOnly Property MobilColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMobil
            End Get
        End Property
        
        Public ReadOnly Property FaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFax
            End Get
        End Property
        
        Public ReadOnly Property MailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMail
            End Get
        End Property
        
        Public ReadOnly Property ComentariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComentari
            End Get
        End Property
        
        Public ReadOnly Property NRTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNRT
            End Get
        End Property
        
        Public ReadOnly Property NomFiscalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomFiscal
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As PlaCompteRow
            Get
                Return CType(Me.Rows(index),PlaCompteRow)
            End Get
        End Property
        
        Public Overloads Sub AddPlaCompteRow(ByVal row As PlaCompteRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddPlaCompteRow(ByVal _Compte As Long, ByVal _Designacio As String, ByVal _CompteSuperior As Long, ByVal _Multi As Short, ByVal _Actiu As String, ByVal _Adreca As String, ByVal _Poblacio As String, ByVal _Pais As Integer, ByVal _Banc As Long, ByVal _IdEmpresa As Long, ByVal _CompteBanc As String, ByVal _Swift As String, ByVal _NomExercici As String, ByVal _FormaPagament As Integer, ByVal _Telefon As String, ByVal _Mobil As String, ByVal _Fax As String, ByVal _Mail As String, ByVal _Comentari As String, ByVal _NRT As String, ByVal _NomFiscal As String) As PlaCompteRow
            Dim rowPlaCompteRow As PlaCompteRow = CType(Me.NewRow,PlaCompteRow)
            Dim columnValuesArray() As Object = New Object() {_Compte, _Designacio, _CompteSuperior, _Multi, _Actiu, _Adreca, _Poblacio, _Pais, _Banc, _IdEmpresa, _CompteBanc, _Swift, _NomExercici, Nothing, _FormaPagament, _Telefon, _Mobil, _Fax, _Mail, _Comentari, _NRT, _NomFiscal}
            rowPlaCompteRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPlaCompteRow)
            Return rowPlaCompteRow
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PlaCompteDataTable = CType(MyBase.Clone,PlaCompteDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PlaCompteDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCompte = MyBase.Columns("Compte")
            Me.columnDesignacio = MyBase.Columns("Designacio")
            Me.columnCompteSuperior = MyBase.Columns("CompteSuperior")
            Me.columnMulti = MyBase.Columns("Multi")
            Me.columnActiu = MyBase.Columns("Actiu")
            Me.columnAdreca = MyBase.Columns("Adreca")
            Me.columnPoblacio = MyBase.Columns("Poblacio")
            Me.columnPais = MyBase.Columns("Pais")
            Me.columnBanc = MyBase.Columns("Banc")
            Me.columnIdEmpresa = MyBase.Columns("IdEmpresa")
            Me.columnCompteBanc = MyBase.Columns("CompteBanc")
            Me.columnSwift = MyBase.Columns("Swift")
            Me.columnNomExercici = MyBase.Columns("NomExercici")
            Me.columnId = MyBase.Columns("Id")
            Me.columnFormaPagament = MyBase.Columns("FormaPagament")
            Me.columnTelefon = MyBase.Columns("Telefon")
            Me.columnMobil = MyBase.Columns("Mobil")
            Me.columnFax = MyBase.Columns("Fax")
            Me.columnMail = MyBase.Columns("Mail")
            Me.columnComentari = MyBase.Columns("Comentari")
            Me.columnNRT = MyBase.Columns("NRT")
            Me.columnNomFiscal = MyBase.Columns("NomFiscal")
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
            Me.columnAdreca = New Global.System.Data.DataColumn("Adreca", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdreca)
            Me.columnPoblacio = New Global.System.Data.DataColumn("Poblacio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPoblacio)
            Me.columnPais = New Global.System.Data.DataColumn("Pais", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPais)
            Me.columnBanc = New Global.System.Data.DataColumn("Banc", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBanc)
            Me.columnIdEmpresa = New Global.System.Data.DataColumn("IdEmpresa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdEmpresa)
            Me.columnCompteBanc = New Global.System.Data.DataColumn("CompteBanc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompteBanc)
            Me.columnSwift = New Global.System.Data.DataColumn("Swift", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSwift)
            Me.columnNomExercici = New Global.System.Data.DataColumn("NomExercici", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomExercici)
            Me.columnId = New Global.System.Data.DataColumn("Id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId)
            Me.columnFormaPagament = New Global.System.Data.DataColumn("FormaPagament", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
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
            Me.columnNomFiscal = New Global.System.Data.DataColumn("NomFiscal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomFiscal)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnId}, true))
            Me.columnCompte.AllowDBNull = false
            Me.columnDesignacio.MaxLength = 150
            Me.columnActiu.MaxLength = 45
            Me.columnAdreca.MaxLength = 150
            Me.columnPoblacio.MaxLength = 150
            Me.columnCompteBanc.MaxLength = 34
            Me.columnSwift.MaxLength = 11
            Me.columnNomExercici.MaxLength = 10
            Me.columnId.AutoIncrement = true
            Me.columnId.AutoIncrementSeed = -1
            Me.columnId.AutoIncrementStep = -1
            Me.columnId.AllowDBNull = false
            Me.columnId.Unique = true
            Me.columnTelefon.MaxLength = 30
            Me.columnMobil.MaxLength = 30
            Me.columnFax.MaxLength = 30
            Me.columnMail.MaxLength = 80
            Me.columnComentari.MaxLength = 300
            Me.columnNRT.MaxLength = 20
            Me.columnNomFiscal.MaxLength = 150
        End Sub
        
        Public Function NewPlaCompteRow() As PlaCompteRow
            Return CType(Me.NewRow,PlaCompteRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PlaCompteRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PlaCompteRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PlaCompteRowChangedEvent) Is Nothing) Then
                RaiseEvent PlaCompteRowChanged(Me, New PlaCompteRowChangeEvent(CType(e.Row,PlaCompteRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PlaCompteRowChangingEvent) Is Nothing) Then
                RaiseEvent PlaCompteRowChanging(Me, New PlaCompteRowChangeEvent(CType(e.Row,PlaCompteRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PlaCompteRowDeletedEvent) Is Nothing) Then
                RaiseEvent PlaCompteRowDeleted(Me, New PlaCompteRowChangeEvent(CType(e.Row,PlaCompteRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PlaCompteRowDeletingEvent) Is Nothing) Then
                RaiseEvent PlaCompteRowDeleting(Me, New PlaCompteRowChangeEvent(CType(e.Row,PlaCompteRow), e.Action))
            End If
        End Sub
        
        Public Sub RemovePlaCompteRow(ByVal row As PlaCompteRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class PlaCompteRow
        Inherits Global.System.Data.DataRow
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePlaCompte = CType(Me.Table,PlaCompteDataTable)
        End Sub
        
        Public Property Compte() As Long
            Get
                Return CType(Me(Me.tablePlaCompte.CompteColumn),Long)
            End Get
            Set
                Me(Me.tablePlaCompte.CompteColumn) = value
            End Set
        End Property
        
        Public Property Pais() As Integer
            Get
                Return CType(Me(Me.tablePlaCompte.PaisColumn),Integer)
            End Get
            Set
                Me(Me.tablePlaCompte.PaisColumn) = value
            End Set
        End Property
        
        Public Property Swift() As String
            Get
                Return CType(Me(Me.tablePlaCompte.SwiftColumn),String)
            End Get
            Set
                Me(Me.tablePlaCompte.SwiftColumn) = value
            End Set
        End Property
        
        Public Property NRT() As String
            Get
                Return CType(Me(Me.tablePlaCompte.NRTColumn),String)
            End Get
            Set
                Me(Me.tablePlaCompte.NRTColumn) = value
            End Set
        End Property
        
        Public Property NomFiscal() As String
            Get
                Return CType(Me(Me.tablePlaCompte.NomFiscalColumn),String)
            End Get
            Set
                Me(Me.tablePlaCompte.NomFiscalColumn) = value
            End Set
        End Property
        
        Public Function IsPaisNull() As Boolean
            Return Me.IsNull(Me.tablePlaCompte.PaisColumn)
        End Function
        
        Public Sub SetPaisNull()
            Me(Me.tablePlaCompte.PaisColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSwiftNull() As Boolean
            Return Me.IsNull(Me.tablePlaCompte.SwiftColumn)
        End Function
        
        Public Sub SetSwiftNull()
            Me(Me.tablePlaCompte.SwiftColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNRTNull() As Boolean
            Return Me.IsNull(Me.tablePlaCompte.NRTColumn)
        End Function
        
        Public Sub SetNRTNull()
            Me(Me.tablePlaCompte.NRTColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNomFiscalNull() As Boolean
            Return Me.IsNull(Me.tablePlaCompte.NomFiscalColumn)
        End Function
        
        Public Sub SetNomFiscalNull()
            Me(Me.tablePlaCompte.NomFiscalColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    Public Delegate Sub PlaCompteRowChangeEventHandler(ByVal sender As Object, ByVal e As PlaCompteRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class PlaCompteRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As PlaCompteRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As PlaCompteRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As PlaCompteRow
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class PoblacionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of PoblacionsRow)
        
        Private columnCodiPostal As Global.System.Data.DataColumn
        
        Private columnCodiProvincia As Global.System.Data.DataColumn
        
        Private columnNom As Global.System.Data.DataColumn
        
        Public Event PoblacionsRowChanging As PoblacionsRowChangeEventHandler
        
        Public Event PoblacionsRowChanged As PoblacionsRowChangeEventHandler
        
        Public Event PoblacionsRowDeleting As PoblacionsRowChangeEventHandler
        
        Public Event PoblacionsRowDeleted As PoblacionsRowChangeEventHandler
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Poblacions"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodiPostalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodiPostal
            End Get
        End Property
        
        Public ReadOnly Property CodiProvinciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodiProvincia
            End Get
        End Property
        
        Public ReadOnly Property NomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNom
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As PoblacionsRow
            Get
                Return CType(Me.Rows(index),PoblacionsRow)
            End Get
        End Property
        
        Public Overloads Sub AddPoblacionsRow(ByVal row As PoblacionsRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddPoblacionsRow(ByVal _CodiPostal As String, ByVal _CodiProvincia As String, ByVal _Nom As String) As PoblacionsRow
            Dim rowPoblacionsRow As PoblacionsRow = CType(Me.NewRow,PoblacionsRow)
            Dim columnValuesArray() As Object = New Object() {_CodiPostal, _CodiProvincia, _Nom}
            rowPoblacionsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPoblacionsRow)
            Return rowPoblacionsRow
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PoblacionsDataTable = CType(MyBase.Clone,PoblacionsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PoblacionsDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodiPostal = MyBase.Columns("CodiPostal")
            Me.columnCodiProvincia = MyBase.Columns("CodiProvincia")
            Me.columnNom = MyBase.Columns("Nom")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodiPostal = New Global.System.Data.DataColumn("CodiPostal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiPostal)
            Me.columnCodiProvincia = New Global.System.Data.DataColumn("CodiProvincia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiProvincia)
            Me.columnNom = New Global.System.Data.DataColumn("Nom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNom)
        End Sub
        
        Public Function NewPoblacionsRow() As PoblacionsRow
            Return CType(Me.NewRow,PoblacionsRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PoblacionsRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PoblacionsRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PoblacionsRowChangedEvent) Is Nothing) Then
                RaiseEvent PoblacionsRowChanged(Me, New PoblacionsRowChangeEvent(CType(e.Row,PoblacionsRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PoblacionsRowChangingEvent) Is Nothing) Then
                RaiseEvent PoblacionsRowChanging(Me, New PoblacionsRowChangeEvent(CType(e.Row,PoblacionsRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PoblacionsRowDeletedEvent) Is Nothing) Then
                RaiseEvent PoblacionsRowDeleted(Me, New PoblacionsRowChangeEvent(CType(e.Row,PoblacionsRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PoblacionsRowDeletingEvent) Is Nothing) Then
                RaiseEvent PoblacionsRowDeleting(Me, New PoblacionsRowChangeEvent(CType(e.Row,PoblacionsRow), e.Action))
            End If
        End Sub
        
        Public Sub RemovePoblacionsRow(ByVal row As PoblacionsRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class PoblacionsRow
        Inherits Global.System.Data.DataRow
        
        Public Function IsCodiPostalNull() As Boolean
            Return Me.IsNull(Me.tablePoblacions.CodiPostalColumn)
        End Function
        
        Public Sub SetCodiPostalNull()
            Me(Me.tablePoblacions.CodiPostalColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCodiProvinciaNull() As Boolean
            Return Me.IsNull(Me.tablePoblacions.CodiProvinciaColumn)
        End Function
        
        Public Sub SetCodiProvinciaNull()
            Me(Me.tablePoblacions.CodiProvinciaColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNomNull() As Boolean
            Return Me.IsNull(Me.tablePoblacions.NomColumn)
        End Function
        
        Public Sub SetNomNull()
            Me(Me.tablePoblacions.NomColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    Public Delegate Sub PoblacionsRowChangeEventHandler(ByVal sender As Object, ByVal e As PoblacionsRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class PoblacionsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As PoblacionsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As PoblacionsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As PoblacionsRow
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class ProvinciesDataTable
        Inherits Global.System.Data.TypedTableBase(Of ProvinciesRow)
        
        Private columnCodiProvincia As Global.System.Data.DataColumn
        
        Private columnNom As Global.System.Data.DataColumn
        
        Private columnCodiPais As Global.System.Data.DataColumn
        
        Public Event ProvinciesRowChanging As ProvinciesRowChangeEventHandler
        
        Public Event ProvinciesRowChanged As ProvinciesRowChangeEventHandler
        
        Public Event ProvinciesRowDeleting As ProvinciesRowChangeEventHandler
        
        Public Event ProvinciesRowDeleted As ProvinciesRowChangeEventHandler
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Provincies"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodiProvinciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodiProvincia
            End Get
        End Property
        
        Public ReadOnly Property NomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNom
            End Get
        End Property
        
        Public ReadOnly Property CodiPaisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodiPais
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As ProvinciesRow
            Get
                Return CType(Me.Rows(index),ProvinciesRow)
            End Get
        End Property
        
        Public Overloads Sub AddProvinciesRow(ByVal row As ProvinciesRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddProvinciesRow(ByVal _CodiProvincia As String, ByVal _Nom As String, ByVal _CodiPais As Long) As ProvinciesRow
            Dim rowProvinciesRow As ProvinciesRow = CType(Me.NewRow,ProvinciesRow)
            Dim columnValuesArray() As Object = New Object() {_CodiProvincia, _Nom, _CodiPais}
            rowProvinciesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowProvinciesRow)
            Return rowProvinciesRow
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ProvinciesDataTable = CType(MyBase.Clone,ProvinciesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ProvinciesDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodiProvincia = MyBase.Columns("CodiProvincia")
            Me.columnNom = MyBase.Columns("Nom")
            Me.columnCodiPais = MyBase.Columns("CodiPais")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodiProvincia = New Global.System.Data.DataColumn("CodiProvincia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiProvincia)
            Me.columnNom = New Global.System.Data.DataColumn("Nom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNom)
            Me.columnCodiPais = New Global.System.Data.DataColumn("CodiPais", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiPais)
        End Sub
        
        Public Function NewProvinciesRow() As ProvinciesRow
            Return CType(Me.NewRow,ProvinciesRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ProvinciesRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ProvinciesRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ProvinciesRowChangedEvent) Is Nothing) Then
                RaiseEvent ProvinciesRowChanged(Me, New ProvinciesRowChangeEvent(CType(e.Row,ProvinciesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ProvinciesRowChangingEvent) Is Nothing) Then
                RaiseEvent ProvinciesRowChanging(Me, New ProvinciesRowChangeEvent(CType(e.Row,ProvinciesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ProvinciesRowDeletedEvent) Is Nothing) Then
                RaiseEvent ProvinciesRowDeleted(Me, New ProvinciesRowChangeEvent(CType(e.Row,ProvinciesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ProvinciesRowDeletingEvent) Is Nothing) Then
                RaiseEvent ProvinciesRowDeleting(Me, New ProvinciesRowChangeEvent(CType(e.Row,ProvinciesRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveProvinciesRow(ByVal row As ProvinciesRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ProvinciesRow
        Inherits Global.System.Data.DataRow
        
        Public Function IsCodiProvinciaNull() As Boolean
            Return Me.IsNull(Me.tableProvincies.CodiProvinciaColumn)
        End Function
        
        Public Sub SetCodiProvinciaNull()
            Me(Me.tableProvincies.CodiProvinciaColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNomNull() As Boolean
            Return Me.IsNull(Me.tableProvincies.NomColumn)
        End Function
        
        Public Sub SetNomNull()
            Me(Me.tableProvincies.NomColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCodiPaisNull() As Boolean
            Return Me.IsNull(Me.tableProvincies.CodiPaisColumn)
        End Function
        
        Public Sub SetCodiPaisNull()
            Me(Me.tableProvincies.CodiPaisColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    Public Delegate Sub ProvinciesRowChangeEventHandler(ByVal sender As Object, ByVal e As ProvinciesRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ProvinciesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ProvinciesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As ProvinciesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As ProvinciesRow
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class UsuarisDataTable
        Inherits Global.System.Data.TypedTableBase(Of UsuarisRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Usuaris"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property Codi_UsuariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodi_Usuari
            End Get
        End Property
        
        Public ReadOnly Property Nom_UsuariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNom_Usuari
            End Get
        End Property
        
        Public ReadOnly Property PwdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPwd
            End Get
        End Property
        
        Public ReadOnly Property Nivell_UsuariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNivell_Usuari
            End Get
        End Property
        
        Public Overloads Function AddUsuarisRow(ByVal _Codi_Usuari As Integer, ByVal _Nom_Usuari As String, ByVal _Pwd As String, ByVal _Nivell_Usuari As String, ByVal _Alies As String, ByVal _Idioma As String) As UsuarisRow
            Dim rowUsuarisRow As UsuarisRow = CType(Me.NewRow,UsuarisRow)
            Dim columnValuesArray() As Object = New Object() {_Codi_Usuari, _Nom_Usuari, _Pwd, _Nivell_Usuari, _Alies, _Idioma}
            rowUsuarisRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUsuarisRow)
            Return rowUsuarisRow
        End Function
    End Class
    
    Public Delegate Sub UsuarisRowChangeEventHandler(ByVal sender As Object, ByVal e As UsuarisRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class UsuarisRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As UsuarisRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As UsuarisRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As UsuarisRow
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class VencimentDataTable
        Inherits Global.System.Data.TypedTableBase(Of VencimentRow)
        
        Public Overloads Function AddVencimentRow(ByVal _id As Long, ByVal _compte As Long, ByVal _Data As String, ByVal _Operacio As Long, ByVal _Apunt As String, ByVal _Concepte As String, ByVal _Debit As Double, ByVal _Credit As Double, ByVal _Xec As Short, ByVal _Clau As String, ByVal _DescCompte As String, ByVal _Divisa As Long, ByVal _Import As Double, ByVal _IdEmpresa As Integer, ByVal _FormaPagament As Integer, ByVal _NumXec As String) As VencimentRow
            Dim rowVencimentRow As VencimentRow = CType(Me.NewRow,VencimentRow)
            Dim columnValuesArray() As Object = New Object() {_id, _compte, _Data, _Operacio, _Apunt, _Concepte, _Debit, _Credit, _Xec, _Clau, _DescCompte, _Divisa, _Import, _IdEmpresa, _FormaPagament, _NumXec}
            rowVencimentRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowVencimentRow)
            Return rowVencimentRow
        End Function
    End Class
    
    Public Delegate Sub VencimentRowChangeEventHandler(ByVal sender As Object, ByVal e As VencimentRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class VencimentRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As VencimentRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As VencimentRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As VencimentRow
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class AmortitzacionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of AmortitzacionsRow)
        
        Public Overloads Function AddAmortitzacionsRow(ByVal _NumAmortitzacio As Long, ByVal _Apunt As Integer, ByVal _Dates As String, ByVal _DataMax As String, ByVal _Moneda As String, ByVal _Canvi As Double, ByVal _Compte As String, ByVal _Clau As String, ByVal _Debit As Double, ByVal _Venciment As String, ByVal _EstatOperacio As String, ByVal _Usuari As String, ByVal _Credit As Double, ByVal _NomExercici As String, ByVal _CentreCost As String, ByVal _id As Integer, ByVal _Concepte As String, ByVal _Conciliat As String, ByVal _DescCompte As String, ByVal _Imports As Double, ByVal _IdEmpresa As Long, ByVal _Descriptiu As String, ByVal _Periode As Integer, ByVal _Tipus As Integer, ByVal _QuantitatMesos As Integer, ByVal _CuotaMensual As Double, ByVal _DataCompra As Date, ByVal _Valor As Double, ByVal _ImportCompra As Double, ByVal _CompteAmortitzacio As Long, ByVal _DescCompteAmortitzacio As String, ByVal _CompteImmobilitzat As Long, ByVal _DescCompteImmobilitzat As String, ByVal _Parada As Short, ByVal _Comentari As String) As AmortitzacionsRow
            Dim rowAmortitzacionsRow As AmortitzacionsRow = CType(Me.NewRow,AmortitzacionsRow)
            Dim columnValuesArray() As Object = New Object() {_NumAmortitzacio, _Apunt, _Dates, _DataMax, _Moneda, _Canvi, _Compte, _Clau, _Debit, _Venciment, _EstatOperacio, _Usuari, _Credit, _NomExercici, _CentreCost, _id, _Concepte, _Conciliat, _DescCompte, _Imports, _IdEmpresa, _Descriptiu, _Periode, _Tipus, _QuantitatMesos, _CuotaMensual, _DataCompra, _Valor, _ImportCompra, _CompteAmortitzacio, _DescCompteAmortitzacio, _CompteImmobilitzat, _DescCompteImmobilitzat, _Parada, _Comentari}
            rowAmortitzacionsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAmortitzacionsRow)
            Return rowAmortitzacionsRow
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AmortitzacionsRow
        Inherits Global.System.Data.DataRow
        
        Public Property [Imports]() As Double
            Get
                Return CType(Me(Me.tableAmortitzacions.ImportsColumn),Double)
            End Get
            Set
                Me(Me.tableAmortitzacions.ImportsColumn) = value
            End Set
        End Property
    End Class
    
    Public Delegate Sub AmortitzacionsRowChangeEventHandler(ByVal sender As Object, ByVal e As AmortitzacionsRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class AmortitzacionsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AmortitzacionsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As AmortitzacionsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As AmortitzacionsRow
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class MajorDataTable
        Inherits Global.System.Data.TypedTableBase(Of MajorRow)
        
        Public Overloads Function AddMajorRow(ByVal _Operacio As Long, ByVal _Apunt As Integer, ByVal _Dates As String, ByVal _Moneda As String, ByVal _Canvi As Double, ByVal _Compte As String, ByVal _Clau As String, ByVal _Debit As Double, ByVal _Venciment As String, ByVal _EstatOperacio As String, ByVal _Usuari As String, ByVal _Credit As Double, ByVal _NomExercici As String, ByVal _CentreCost As String, ByVal _id As Integer, ByVal _Concepte As String, ByVal _Conciliat As String, ByVal _DescCompte As String, ByVal _Import As Double, ByVal _IdEmpresa As Integer, ByVal _ContConci As Integer, ByVal _NumAmortitzacio As Long, ByVal _Document As String, ByVal _ImportMultiM As Decimal) As MajorRow
            Dim rowMajorRow As MajorRow = CType(Me.NewRow,MajorRow)
            Dim columnValuesArray() As Object = New Object() {_Operacio, _Apunt, _Dates, _Moneda, _Canvi, _Compte, _Clau, _Debit, _Venciment, _EstatOperacio, _Usuari, _Credit, _NomExercici, _CentreCost, _id, _Concepte, _Conciliat, _DescCompte, _Import, _IdEmpresa, _ContConci, _NumAmortitzacio, _Document, _ImportMultiM}
            rowMajorRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMajorRow)
            Return rowMajorRow
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MajorRow
        Inherits Global.System.Data.DataRow
        
        Private tableMajor As MajorDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMajor = CType(Me.Table,MajorDataTable)
        End Sub
        
        Public Property Operacio() As Long
            Get
                Return CType(Me(Me.tableMajor.OperacioColumn),Long)
            End Get
            Set
                Me(Me.tableMajor.OperacioColumn) = value
            End Set
        End Property
        
        Public Property Apunt() As Integer
            Get
                Return CType(Me(Me.tableMajor.ApuntColumn),Integer)
            End Get
            Set
                Me(Me.tableMajor.ApuntColumn) = value
            End Set
        End Property
        
        Public Property Dates() As String
            Get
                Return CType(Me(Me.tableMajor.DatesColumn),String)
            End Get
            Set
                Me(Me.tableMajor.DatesColumn) = value
            End Set
        End Property
        
        Public Property Moneda() As String
            Get
                Return CType(Me(Me.tableMajor.MonedaColumn),String)
            End Get
            Set
                Me(Me.tableMajor.MonedaColumn) = value
            End Set
        End Property
        
        Public Property Canvi() As Double
            Get
                Return CType(Me(Me.tableMajor.CanviColumn),Double)
            End Get
            Set
                Me(Me.tableMajor.CanviColumn) = value
            End Set
        End Property
        
        Public Property Compte() As String
            Get
                Return CType(Me(Me.tableMajor.CompteColumn),String)
            End Get
            Set
                Me(Me.tableMajor.CompteColumn) = value
            End Set
        End Property
        
        Public Property Clau() As String
            Get
                Return CType(Me(Me.tableMajor.ClauColumn),String)
            End Get
            Set
                Me(Me.tableMajor.ClauColumn) = value
            End Set
        End Property
        
        Public Property Debit() As Double
            Get
                Return CType(Me(Me.tableMajor.DebitColumn),Double)
            End Get
            Set
                Me(Me.tableMajor.DebitColumn) = value
            End Set
        End Property
        
        Public Property Venciment() As String
            Get
                Return CType(Me(Me.tableMajor.VencimentColumn),String)
            End Get
            Set
                Me(Me.tableMajor.VencimentColumn) = value
            End Set
        End Property
        
        Public Property EstatOperacio() As String
            Get
                Return CType(Me(Me.tableMajor.EstatOperacioColumn),String)
            End Get
            Set
                Me(Me.tableMajor.EstatOperacioColumn) = value
            End Set
        End Property
        
        Public Property Usuari() As String
            Get
                Return CType(Me(Me.tableMajor.UsuariColumn),String)
            End Get
            Set
                Me(Me.tableMajor.UsuariColumn) = value
            End Set
        End Property
        
        Public Property Credit() As Double
            Get
                Return CType(Me(Me.tableMajor.CreditColumn),Double)
            End Get
            Set
                Me(Me.tableMajor.CreditColumn) = value
            End Set
        End Property
        
        Public Property NomExercici() As String
            Get
                Return CType(Me(Me.tableMajor.NomExerciciColumn),String)
            End Get
            Set
                Me(Me.tableMajor.NomExerciciColumn) = value
            End Set
        End Property
        
        Public Property CentreCost() As String
            Get
                Return CType(Me(Me.tableMajor.CentreCostColumn),String)
            End Get
            Set
                Me(Me.tableMajor.CentreCostColumn) = value
            End Set
        End Property
        
        Public Property id() As Integer
            Get
                Return CType(Me(Me.tableMajor.idColumn),Integer)
            End Get
            Set
                Me(Me.tableMajor.idColumn) = value
            End Set
        End Property
        
        Public Property Concepte() As String
            Get
                Return CType(Me(Me.tableMajor.ConcepteColumn),String)
            End Get
            Set
                Me(Me.tableMajor.ConcepteColumn) = value
            End Set
        End Property
        
        Public Property Conciliat() As String
            Get
                Return CType(Me(Me.tableMajor.ConciliatColumn),String)
            End Get
            Set
                Me(Me.tableMajor.ConciliatColumn) = value
            End Set
        End Property
        
        Public Property DescCompte() As String
            Get
                Return CType(Me(Me.tableMajor.DescCompteColumn),String)
            End Get
            Set
                Me(Me.tableMajor.DescCompteColumn) = value
            End Set
        End Property
        
        Public Property Import() As Double
            Get
                Return CType(Me(Me.tableMajor.ImportColumn),Double)
            End Get
            Set
                Me(Me.tableMajor.ImportColumn) = value
            End Set
        End Property
        
        Public Property IdEmpresa() As Integer
            Get
                Return CType(Me(Me.tableMajor.IdEmpresaColumn),Integer)
            End Get
            Set
                Me(Me.tableMajor.IdEmpresaColumn) = value
            End Set
        End Property
        
        Public Property ContConci() As Integer
            Get
                Return CType(Me(Me.tableMajor.ContConciColumn),Integer)
            End Get
            Set
                Me(Me.tableMajor.ContConciColumn) = value
            End Set
        End Property
        
        Public Property NumAmortitzacio() As Long
            Get
                Return CType(Me(Me.tableMajor.NumAmortitzacioColumn),Long)
            End Get
            Set
                Me(Me.tableMajor.NumAmortitzacioColumn) = value
            End Set
        End Property
        
        Public Property Document() As String
            Get
                Return CType(Me(Me.tableMajor.DocumentColumn),String)
            End Get
            Set
                Me(Me.tableMajor.DocumentColumn) = value
            End Set
        End Property
        
        Public Property ImportMultiM() As Decimal
            Get
                Return CType(Me(Me.tableMajor.ImportMultiMColumn),Decimal)
            End Get
            Set
                Me(Me.tableMajor.ImportMultiMColumn) = value
            End Set
        End Property
    End Class
    
    Public Delegate Sub MajorRowChangeEventHandler(ByVal sender As Object, ByVal e As MajorRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class MajorRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MajorRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As MajorRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As MajorRow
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class PressupostDataTable
        Inherits Global.System.Data.TypedTableBase(Of PressupostRow)
        
        Public Event PressupostRowChanging As PressupostRowChangeEventHandler
        
        Public Event PressupostRowChanged As PressupostRowChangeEventHandler
        
        Public Event PressupostRowDeleting As PressupostRowChangeEventHandler
        
        Public Event PressupostRowDeleted As PressupostRowChangeEventHandler
        
        Public ReadOnly Property DescCompteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescCompte
            End Get
        End Property
        
        Public ReadOnly Property NomExerciciColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomExercici
            End Get
        End Property
        
        Public ReadOnly Property IdEmpresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdEmpresa
            End Get
        End Property
        
        Public ReadOnly Property MonedaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoneda
            End Get
        End Property
        
        Public ReadOnly Property CanviColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCanvi
            End Get
        End Property
        
        Public ReadOnly Property DebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebit
            End Get
        End Property
        
        Public ReadOnly Property CreditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCredit
            End Get
        End Property
        
        Public ReadOnly Property _1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column1
            End Get
        End Property
        
        Public ReadOnly Property _2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column2
            End Get
        End Property
        
        Public ReadOnly Property _3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column3
            End Get
        End Property
        
        Public ReadOnly Property _4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column4
            End Get
        End Property
        
        Public ReadOnly Property _5Column() As Global.System.Data.DataColumn
            Get
                Return Me.column5
            End Get
        End Property
        
        Public ReadOnly Property _6Column() As Global.System.Data.DataColumn
            Get
                Return Me.column6
            End Get
        End Property
        
        Public ReadOnly Property _7Column() As Global.System.Data.DataColumn
            Get
                Return Me.column7
            End Get
        End Property
        
        Public ReadOnly Property _8Column() As Global.System.Data.DataColumn
            Get
                Return Me.column8
            End Get
        End Property
        
        Public ReadOnly Property _9Column() As Global.System.Data.DataColumn
            Get
                Return Me.column9
            End Get
        End Property
        
        Public ReadOnly Property _10Column() As Global.System.Data.DataColumn
            Get
                Return Me.column10
            End Get
        End Property
        
        Public ReadOnly Property _11Column() As Global.System.Data.DataColumn
            Get
                Return Me.column11
            End Get
        End Property
        
        Public ReadOnly Property _12Column() As Global.System.Data.DataColumn
            Get
                Return Me.column12
            End Get
        End Property
        
        Public ReadOnly Property CentreCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCentreCost
            End Get
        End Property
        
        Public ReadOnly Property DatesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDates
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As PressupostRow
            Get
                Return CType(Me.Rows(index),PressupostRow)
            End Get
        End Property
        
        Public Overloads Sub AddPressupostRow(ByVal row As PressupostRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddPressupostRow(ByVal _Compte As Long, ByVal _DescCompte As String, ByVal _NomExercici As String, ByVal _IdEmpresa As Integer, ByVal _Moneda As Integer, ByVal _Canvi As Double, ByVal _Debit As Double, ByVal _Credit As Double, ByVal _1 As Double, ByVal _2 As Double, ByVal _3 As Double, ByVal _4 As Double, ByVal _5 As Double, ByVal _6 As Double, ByVal _7 As Double, ByVal _8 As Double, ByVal _9 As Double, ByVal _10 As Double, ByVal _11 As Double, ByVal _12 As Double, ByVal _CentreCost As String, ByVal _Dates As String) As PressupostRow
            Dim rowPressupostRow As PressupostRow = CType(Me.NewRow,PressupostRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, _Compte, _DescCompte, _NomExercici, _IdEmpresa, _Moneda, _Canvi, _Debit, _Credit, _1, _2, _3, _4, _5, _6, _7, _8, _9, _10, _11, _12, _CentreCost, _Dates}
            rowPressupostRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPressupostRow)
            Return rowPressupostRow
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PressupostDataTable = CType(MyBase.Clone,PressupostDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PressupostDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnIdPressupost = MyBase.Columns("IdPressupost")
            Me.columnCompte = MyBase.Columns("Compte")
            Me.columnDescCompte = MyBase.Columns("DescCompte")
            Me.columnNomExercici = MyBase.Columns("NomExercici")
            Me.columnIdEmpresa = MyBase.Columns("IdEmpresa")
            Me.columnMoneda = MyBase.Columns("Moneda")
            Me.columnCanvi = MyBase.Columns("Canvi")
            Me.columnDebit = MyBase.Columns("Debit")
            Me.columnCredit = MyBase.Columns("Credit")
            Me.column1 = MyBase.Columns("1")
            Me.column2 = MyBase.Columns("2")
            Me.column3 = MyBase.Columns("3")
            Me.column4 = MyBase.Columns("4")
            Me.column5 = MyBase.Columns("5")
            Me.column6 = MyBase.Columns("6")
            Me.column7 = MyBase.Columns("7")
            Me.column8 = MyBase.Columns("8")
            Me.column9 = MyBase.Columns("9")
            Me.column10 = MyBase.Columns("10")
            Me.column11 = MyBase.Columns("11")
            Me.column12 = MyBase.Columns("12")
            Me.columnCentreCost = MyBase.Columns("CentreCost")
            Me.columnDates = MyBase.Columns("Dates")
        End Sub
        
        Private Sub InitClass()
            Me.columnIdPressupost = New Global.System.Data.DataColumn("IdPressupost", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdPressupost)
            Me.columnCompte = New Global.System.Data.DataColumn("Compte", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompte)
            Me.columnDescCompte = New Global.System.Data.DataColumn("DescCompte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescCompte)
            Me.columnNomExercici = New Global.System.Data.DataColumn("NomExercici", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomExercici)
            Me.columnIdEmpresa = New Global.System.Data.DataColumn("IdEmpresa", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdEmpresa)
            Me.columnMoneda = New Global.System.Data.DataColumn("Moneda", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoneda)
            Me.columnCanvi = New Global.System.Data.DataColumn("Canvi", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCanvi)
            Me.columnDebit = New Global.System.Data.DataColumn("Debit", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebit)
            Me.columnCredit = New Global.System.Data.DataColumn("Credit", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit)
            Me.column1 = New Global.System.Data.DataColumn("1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column1)
            Me.column2 = New Global.System.Data.DataColumn("2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column2)
            Me.column3 = New Global.System.Data.DataColumn("3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column3)
            Me.column4 = New Global.System.Data.DataColumn("4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column4)
            Me.column5 = New Global.System.Data.DataColumn("5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column5)
            Me.column6 = New Global.System.Data.DataColumn("6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column6)
            Me.column7 = New Global.System.Data.DataColumn("7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column7)
            Me.column8 = New Global.System.Data.DataColumn("8", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column8)
            Me.column9 = New Global.System.Data.DataColumn("9", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column9)
            Me.column10 = New Global.System.Data.DataColumn("10", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column10)
            Me.column11 = New Global.System.Data.DataColumn("11", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column11)
            Me.column12 = New Global.System.Data.DataColumn("12", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column12)
            Me.columnCentreCost = New Global.System.Data.DataColumn("CentreCost", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCentreCost)
            Me.columnDates = New Global.System.Data.DataColumn("Dates", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDates)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIdPressupost}, true))
            Me.columnIdPressupost.AutoIncrement = true
            Me.columnIdPressupost.AutoIncrementSeed = -1
            Me.columnIdPressupost.AutoIncrementStep = -1
            Me.columnIdPressupost.AllowDBNull = false
            Me.columnIdPressupost.Unique = true
            Me.columnDescCompte.MaxLength = 51
            Me.columnNomExercici.MaxLength = 11
            Me.columnCentreCost.MaxLength = 46
            Me.columnDates.MaxLength = 51
        End Sub
        
        Public Function NewPressupostRow() As PressupostRow
            Return CType(Me.NewRow,PressupostRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PressupostRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PressupostRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PressupostRowChangedEvent) Is Nothing) Then
                RaiseEvent PressupostRowChanged(Me, New PressupostRowChangeEvent(CType(e.Row,PressupostRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PressupostRowChangingEvent) Is Nothing) Then
                RaiseEvent PressupostRowChanging(Me, New PressupostRowChangeEvent(CType(e.Row,PressupostRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PressupostRowDeletedEvent) Is Nothing) Then
                RaiseEvent PressupostRowDeleted(Me, New PressupostRowChangeEvent(CType(e.Row,PressupostRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PressupostRowDeletingEvent) Is Nothing) Then
                RaiseEvent PressupostRowDeleting(Me, New PressupostRowChangeEvent(CType(e.Row,PressupostRow), e.Action))
            End If
        End Sub
        
        Public Sub RemovePressupostRow(ByVal row As PressupostRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class PressupostRow
        Inherits Global.System.Data.DataRow
        
        Private tablePressupost As PressupostDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePressupost = CType(Me.Table,PressupostDataTable)
        End Sub
        
        Public Property IdPressupost() As Integer
            Get
                Return CType(Me(Me.tablePressupost.IdPressupostColumn),Integer)
            End Get
            Set
                Me(Me.tablePressupost.IdPressupostColumn) = value
            End Set
        End Property
        
        Public Property Compte() As Long
            Get
                Return CType(Me(Me.tablePressupost.CompteColumn),Long)
            End Get
            Set
                Me(Me.tablePressupost.CompteColumn) = value
            End Set
        End Property
        
        Public Property DescCompte() As String
            Get
                Return CType(Me(Me.tablePressupost.DescCompteColumn),String)
            End Get
            Set
                Me(Me.tablePressupost.DescCompteColumn) = value
            End Set
        End Property
        
        Public Property NomExercici() As String
            Get
                Return CType(Me(Me.tablePressupost.NomExerciciColumn),String)
            End Get
            Set
                Me(Me.tablePressupost.NomExerciciColumn) = value
            End Set
        End Property
        
        Public Property IdEmpresa() As Integer
            Get
                Return CType(Me(Me.tablePressupost.IdEmpresaColumn),Integer)
            End Get
            Set
                Me(Me.tablePressupost.IdEmpresaColumn) = value
            End Set
        End Property
        
        Public Property Moneda() As Integer
            Get
                Return CType(Me(Me.tablePressupost.MonedaColumn),Integer)
            End Get
            Set
                Me(Me.tablePressupost.MonedaColumn) = value
            End Set
        End Property
        
        Public Property Canvi() As Double
            Get
                Return CType(Me(Me.tablePressupost.CanviColumn),Double)
            End Get
            Set
                Me(Me.tablePressupost.CanviColumn) = value
            End Set
        End Property
        
        Public Property Debit() As Double
            Get
                Return CType(Me(Me.tablePressupost.DebitColumn),Double)
            End Get
            Set
                Me(Me.tablePressupost.DebitColumn) = value
            End Set
        End Property
        
        Public Property Credit() As Double
            Get
                Return CType(Me(Me.tablePressupost.CreditColumn),Double)
            End Get
            Set
                Me(Me.tablePressupost.CreditColumn) = value
            End Set
        End Property
        
        Public Property _1() As Double
            Get
                Return CType(Me(Me.tablePressupost._1Column),Double)
            End Get
            Set
                Me(Me.tablePressupost._1Column) = value
            End Set
        End Property
        
        Public Property _2() As Double
            Get
                Return CType(Me(Me.tablePressupost._2Column),Double)
            End Get
            Set
                Me(Me.tablePressupost._2Column) = value
            End Set
        End Property
        
        Public Property _3() As Double
            Get
                Return CType(Me(Me.tablePressupost._3Column),Double)
            End Get
            Set
                Me(Me.tablePressupost._3Column) = value
            End Set
        End Property
        
        Public Property _4() As Double
            Get
                Return CType(Me(Me.tablePressupost._4Column),Double)
            End Get
            Set
                Me(Me.tablePressupost._4Column) = value
            End Set
        End Property
        
        Public Property _5() As Double
            Get
                Return CType(Me(Me.tablePressupost._5Column),Double)
            End Get
            Set
                Me(Me.tablePressupost._5Column) = value
            End Set
        End Property
        
        Public Property _6() As Double
            Get
                Return CType(Me(Me.tablePressupost._6Column),Double)
            End Get
            Set
                Me(Me.tablePressupost._6Column) = value
            End Set
        End Property
        
        Public Property _7() As Double
            Get
                Return CType(Me(Me.tablePressupost._7Column),Double)
            End Get
            Set
                Me(Me.tablePressupost._7Column) = value
            End Set
        End Property
        
        Public Property _8() As Double
            Get
                Return CType(Me(Me.tablePressupost._8Column),Double)
            End Get
            Set
                Me(Me.tablePressupost._8Column) = value
            End Set
        End Property
        
        Public Property _9() As Double
            Get
                Return CType(Me(Me.tablePressupost._9Column),Double)
            End Get
            Set
                Me(Me.tablePressupost._9Column) = value
            End Set
        End Property
        
        Public Property _10() As Double
            Get
                Return CType(Me(Me.tablePressupost._10Column),Double)
            End Get
            Set
                Me(Me.tablePressupost._10Column) = value
            End Set
        End Property
        
        Public Property _11() As Double
            Get
                Return CType(Me(Me.tablePressupost._11Column),Double)
            End Get
            Set
                Me(Me.tablePressupost._11Column) = value
            End Set
        End Property
        
        Public Property _12() As Double
            Get
                Return CType(Me(Me.tablePressupost._12Column),Double)
            End Get
            Set
                Me(Me.tablePressupost._12Column) = value
            End Set
        End Property
        
        Public Property CentreCost() As String
            Get
                Return CType(Me(Me.tablePressupost.CentreCostColumn),String)
            End Get
            Set
                Me(Me.tablePressupost.CentreCostColumn) = value
            End Set
        End Property
        
        Public Property Dates() As String
            Get
                Return CType(Me(Me.tablePressupost.DatesColumn),String)
            End Get
            Set
                Me(Me.tablePressupost.DatesColumn) = value
            End Set
        End Property
        
        Public Function IsCompteNull() As Boolean
            Return Me.IsNull(Me.tablePressupost.CompteColumn)
        End Function
        
        Public Sub SetCompteNull()
            Me(Me.tablePressupost.CompteColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsDescCompteNull() As Boolean
            Return Me.IsNull(Me.tablePressupost.DescCompteColumn)
        End Function
        
        Public Sub SetDescCompteNull()
            Me(Me.tablePressupost.DescCompteColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNomExerciciNull() As Boolean
            Return Me.IsNull(Me.tablePressupost.NomExerciciColumn)
        End Function
        
        Public Sub SetNomExerciciNull()
            Me(Me.tablePressupost.NomExerciciColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsIdEmpresaNull() As Boolean
            Return Me.IsNull(Me.tablePressupost.IdEmpresaColumn)
        End Function
        
        Public Sub SetIdEmpresaNull()
            Me(Me.tablePressupost.IdEmpresaColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsMonedaNull() As Boolean
            Return Me.IsNull(Me.tablePressupost.MonedaColumn)
        End Function
        
        Public Sub SetMonedaNull()
            Me(Me.tablePressupost.MonedaColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCanviNull() As Boolean
            Return Me.IsNull(Me.tablePressupost.CanviColumn)
        End Function
        
        Public Sub SetCanviNull()
            Me(Me.tablePressupost.CanviColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsDebitNull() As Boolean
            Return Me.IsNull(Me.tablePressupost.DebitColumn)
        End Function
        
        Public Sub SetDebitNull()
            Me(Me.tablePressupost.DebitColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCreditNull() As Boolean
            Return Me.IsNull(Me.tablePressupost.CreditColumn)
        End Function
        
        Public Sub SetCreditNull()
            Me(Me.tablePressupost.CreditColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Is_1Null() As Boolean
            Return Me.IsNull(Me.tablePressupost._1Column)
        End Function
        
        Public Sub Set_1Null()
            Me(Me.tablePressupost._1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Is_2Null() As Boolean
            Return Me.IsNull(Me.tablePressupost._2Column)
        End Function
        
        Public Sub Set_2Null()
            Me(Me.tablePressupost._2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Is_3Null() As Boolean
            Return Me.IsNull(Me.tablePressupost._3Column)
        End Function
        
        Public Sub Set_3Null()
            Me(Me.tablePressupost._3Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Is_4Null() As Boolean
            Return Me.IsNull(Me.tablePressupost._4Column)
        End Function
        
        Public Sub Set_4Null()
            Me(Me.tablePressupost._4Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Is_5Null() As Boolean
            Return Me.IsNull(Me.tablePressupost._5Column)
        End Function
        
        Public Sub Set_5Null()
            Me(Me.tablePressupost._5Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Is_6Null() As Boolean
            Return Me.IsNull(Me.tablePressupost._6Column)
        End Function
        
        Public Sub Set_6Null()
            Me(Me.tablePressupost._6Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Is_7Null() As Boolean
            Return Me.IsNull(Me.tablePressupost._7Column)
        End Function
        
        Public Sub Set_7Null()
            Me(Me.tablePressupost._7Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Is_8Null() As Boolean
            Return Me.IsNull(Me.tablePressupost._8Column)
        End Function
        
        Public Sub Set_8Null()
            Me(Me.tablePressupost._8Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Is_9Null() As Boolean
            Return Me.IsNull(Me.tablePressupost._9Column)
        End Function
        
        Public Sub Set_9Null()
            Me(Me.tablePressupost._9Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Is_10Null() As Boolean
            Return Me.IsNull(Me.tablePressupost._10Column)
        End Function
        
        Public Sub Set_10Null()
            Me(Me.tablePressupost._10Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Is_11Null() As Boolean
            Return Me.IsNull(Me.tablePressupost._11Column)
        End Function
        
        Public Sub Set_11Null()
            Me(Me.tablePressupost._11Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Is_12Null() As Boolean
            Return Me.IsNull(Me.tablePressupost._12Column)
        End Function
        
        Public Sub Set_12Null()
            Me(Me.tablePressupost._12Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCentreCostNull() As Boolean
            Return Me.IsNull(Me.tablePressupost.CentreCostColumn)
        End Function
        
        Public Sub SetCentreCostNull()
            Me(Me.tablePressupost.CentreCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsDatesNull() As Boolean
            Return Me.IsNull(Me.tablePressupost.DatesColumn)
        End Function
        
        Public Sub SetDatesNull()
            Me(Me.tablePressupost.DatesColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    Public Delegate Sub PressupostRowChangeEventHandler(ByVal sender As Object, ByVal e As PressupostRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class PressupostRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As PressupostRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As PressupostRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As PressupostRow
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class MenuEmpresaUsuariDataTable
        Inherits Global.System.Data.TypedTableBase(Of MenuEmpresaUsuariRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnIdUsrEmp As Global.System.Data.DataColumn
        
        Private columnIdOpc As Global.System.Data.DataColumn
        
        Private columnPrivilegis As Global.System.Data.DataColumn
        
        Private columnPrivilegiComptes As Global.System.Data.DataColumn
        
        Public Event MenuEmpresaUsuariRowChanging As MenuEmpresaUsuariRowChangeEventHandler
        
        Public Event MenuEmpresaUsuariRowChanged As MenuEmpresaUsuariRowChangeEventHandler
        
        Public Event MenuEmpresaUsuariRowDeleting As MenuEmpresaUsuariRowChangeEventHandler
        
        Public Event MenuEmpresaUsuariRowDeleted As MenuEmpresaUsuariRowChangeEventHandler
        
        Public Sub New()
            MyBase.New
            Me.TableName = "MenuEmpresaUsuari"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property
        
        Public ReadOnly Property IdUsrEmpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdUsrEmp
            End Get
        End Property
        
        Public ReadOnly Property IdOpcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdOpc
            End Get
        End Property
        
        Public ReadOnly Property PrivilegisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrivilegis
            End Get
        End Property
        
        Public ReadOnly Property PrivilegiComptesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrivilegiComptes
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As MenuEmpresaUsuariRow
            Get
                Return CType(Me.Rows(index),MenuEmpresaUsuariRow)
            End Get
        End Property
        
        Public Overloads Sub AddMenuEmpresaUsuariRow(ByVal row As MenuEmpresaUsuariRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddMenuEmpresaUsuariRow(ByVal _IdUsrEmp As Integer, ByVal _IdOpc As Integer, ByVal _Privilegis As Long, ByVal _PrivilegiComptes As String) As MenuEmpresaUsuariRow
            Dim rowMenuEmpresaUsuariRow As MenuEmpresaUsuariRow = CType(Me.NewRow,MenuEmpresaUsuariRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, _IdUsrEmp, _IdOpc, _Privilegis, _PrivilegiComptes}
            rowMenuEmpresaUsuariRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMenuEmpresaUsuariRow)
            Return rowMenuEmpresaUsuariRow
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MenuEmpresaUsuariDataTable = CType(MyBase.Clone,MenuEmpresaUsuariDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MenuEmpresaUsuariDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnIdUsrEmp = MyBase.Columns("IdUsrEmp")
            Me.columnIdOpc = MyBase.Columns("IdOpc")
            Me.columnPrivilegis = MyBase.Columns("Privilegis")
            Me.columnPrivilegiComptes = MyBase.Columns("PrivilegiComptes")
        End Sub
        
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnIdUsrEmp = New Global.System.Data.DataColumn("IdUsrEmp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdUsrEmp)
            Me.columnIdOpc = New Global.System.Data.DataColumn("IdOpc", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdOpc)
            Me.columnPrivilegis = New Global.System.Data.DataColumn("Privilegis", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrivilegis)
            Me.columnPrivilegiComptes = New Global.System.Data.DataColumn("PrivilegiComptes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrivilegiComptes)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AutoIncrement = true
            Me.columnid.AutoIncrementSeed = -1
            Me.columnid.AutoIncrementStep = -1
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
            Me.columnPrivilegiComptes.MaxLength = 256
        End Sub
        
        Public Function NewMenuEmpresaUsuariRow() As MenuEmpresaUsuariRow
            Return CType(Me.NewRow,MenuEmpresaUsuariRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MenuEmpresaUsuariRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MenuEmpresaUsuariRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MenuEmpresaUsuariRowChangedEvent) Is Nothing) Then
                RaiseEvent MenuEmpresaUsuariRowChanged(Me, New MenuEmpresaUsuariRowChangeEvent(CType(e.Row,MenuEmpresaUsuariRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MenuEmpresaUsuariRowChangingEvent) Is Nothing) Then
                RaiseEvent MenuEmpresaUsuariRowChanging(Me, New MenuEmpresaUsuariRowChangeEvent(CType(e.Row,MenuEmpresaUsuariRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MenuEmpresaUsuariRowDeletedEvent) Is Nothing) Then
                RaiseEvent MenuEmpresaUsuariRowDeleted(Me, New MenuEmpresaUsuariRowChangeEvent(CType(e.Row,MenuEmpresaUsuariRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MenuEmpresaUsuariRowDeletingEvent) Is Nothing) Then
                RaiseEvent MenuEmpresaUsuariRowDeleting(Me, New MenuEmpresaUsuariRowChangeEvent(CType(e.Row,MenuEmpresaUsuariRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveMenuEmpresaUsuariRow(ByVal row As MenuEmpresaUsuariRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MenuEmpresaUsuariRow
        Inherits Global.System.Data.DataRow
        
        Private tableMenuEmpresaUsuari As MenuEmpresaUsuariDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMenuEmpresaUsuari = CType(Me.Table,MenuEmpresaUsuariDataTable)
        End Sub
        
        Public Property id() As Integer
            Get
                Return CType(Me(Me.tableMenuEmpresaUsuari.idColumn),Integer)
            End Get
            Set
                Me(Me.tableMenuEmpresaUsuari.idColumn) = value
            End Set
        End Property
        
        Public Property IdUsrEmp() As Integer
            Get
                Return CType(Me(Me.tableMenuEmpresaUsuari.IdUsrEmpColumn),Integer)
            End Get
            Set
                Me(Me.tableMenuEmpresaUsuari.IdUsrEmpColumn) = value
            End Set
        End Property
        
        Public Property IdOpc() As Integer
            Get
                Return CType(Me(Me.tableMenuEmpresaUsuari.IdOpcColumn),Integer)
            End Get
            Set
                Me(Me.tableMenuEmpresaUsuari.IdOpcColumn) = value
            End Set
        End Property
        
        Public Property Privilegis() As Long
            Get
                Return CType(Me(Me.tableMenuEmpresaUsuari.PrivilegisColumn),Long)
            End Get
            Set
                Me(Me.tableMenuEmpresaUsuari.PrivilegisColumn) = value
            End Set
        End Property
        
        Public Property PrivilegiComptes() As String
            Get
                Return CType(Me(Me.tableMenuEmpresaUsuari.PrivilegiComptesColumn),String)
            End Get
            Set
                Me(Me.tableMenuEmpresaUsuari.PrivilegiComptesColumn) = value
            End Set
        End Property
        
        Public Function IsIdUsrEmpNull() As Boolean
            Return Me.IsNull(Me.tableMenuEmpresaUsuari.IdUsrEmpColumn)
        End Function
        
        Public Sub SetIdUsrEmpNull()
            Me(Me.tableMenuEmpresaUsuari.IdUsrEmpColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsIdOpcNull() As Boolean
            Return Me.IsNull(Me.tableMenuEmpresaUsuari.IdOpcColumn)
        End Function
        
        Public Sub SetIdOpcNull()
            Me(Me.tableMenuEmpresaUsuari.IdOpcColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsPrivilegisNull() As Boolean
            Return Me.IsNull(Me.tableMenuEmpresaUsuari.PrivilegisColumn)
        End Function
        
        Public Sub SetPrivilegisNull()
            Me(Me.tableMenuEmpresaUsuari.PrivilegisColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsPrivilegiComptesNull() As Boolean
            Return Me.IsNull(Me.tableMenuEmpresaUsuari.PrivilegiComptesColumn)
        End Function
        
        Public Sub SetPrivilegiComptesNull()
            Me(Me.tableMenuEmpresaUsuari.PrivilegiComptesColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    Public Delegate Sub MenuEmpresaUsuariRowChangeEventHandler(ByVal sender As Object, ByVal e As MenuEmpresaUsuariRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class MenuEmpresaUsuariRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MenuEmpresaUsuariRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As MenuEmpresaUsuariRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As MenuEmpresaUsuariRow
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class PeriodesDataTable
        Inherits Global.System.Data.TypedTableBase(Of PeriodesRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnIdEmpresa As Global.System.Data.DataColumn
        
        Private columnNomExercici As Global.System.Data.DataColumn
        
        Private columnDataInici As Global.System.Data.DataColumn
        
        Private columnDataFinal As Global.System.Data.DataColumn
        
        Public Event PeriodesRowChanging As PeriodesRowChangeEventHandler
        
        Public Event PeriodesRowChanged As PeriodesRowChangeEventHandler
        
        Public Event PeriodesRowDeleting As PeriodesRowChangeEventHandler
        
        Public Event PeriodesRowDeleted As PeriodesRowChangeEventHandler
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Periodes"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property
        
        Public ReadOnly Property IdEmpresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdEmpresa
            End Get
        End Property
        
        Public ReadOnly Property NomExerciciColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomExercici
            End Get
        End Property
        
        Public ReadOnly Property DataIniciColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataInici
            End Get
        End Property
        
        Public ReadOnly Property DataFinalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataFinal
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As PeriodesRow
            Get
                Return CType(Me.Rows(index),PeriodesRow)
            End Get
        End Property
        
        Public Overloads Sub AddPeriodesRow(ByVal row As PeriodesRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddPeriodesRow(ByVal _IdEmpresa As Long, ByVal _NomExercici As String, ByVal _DataInici As Date, ByVal _DataFinal As Date) As PeriodesRow
            Dim rowPeriodesRow As PeriodesRow = CType(Me.NewRow,PeriodesRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, _IdEmpresa, _NomExercici, _DataInici, _DataFinal}
            rowPeriodesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPeriodesRow)
            Return rowPeriodesRow
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PeriodesDataTable = CType(MyBase.Clone,PeriodesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PeriodesDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnIdEmpresa = MyBase.Columns("IdEmpresa")
            Me.columnNomExercici = MyBase.Columns("NomExercici")
            Me.columnDataInici = MyBase.Columns("DataInici")
            Me.columnDataFinal = MyBase.Columns("DataFinal")
        End Sub
        
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnIdEmpresa = New Global.System.Data.DataColumn("IdEmpresa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdEmpresa)
            Me.columnNomExercici = New Global.System.Data.DataColumn("NomExercici", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomExercici)
            Me.columnDataInici = New Global.System.Data.DataColumn("DataInici", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataInici)
            Me.columnDataFinal = New Global.System.Data.DataColumn("DataFinal", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataFinal)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AutoIncrement = true
            Me.columnid.AutoIncrementSeed = -1
            Me.columnid.AutoIncrementStep = -1
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
            Me.columnNomExercici.MaxLength = 11
        End Sub
        
        Public Function NewPeriodesRow() As PeriodesRow
            Return CType(Me.NewRow,PeriodesRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PeriodesRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PeriodesRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PeriodesRowChangedEvent) Is Nothing) Then
                RaiseEvent PeriodesRowChanged(Me, New PeriodesRowChangeEvent(CType(e.Row,PeriodesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PeriodesRowChangingEvent) Is Nothing) Then
                RaiseEvent PeriodesRowChanging(Me, New PeriodesRowChangeEvent(CType(e.Row,PeriodesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PeriodesRowDeletedEvent) Is Nothing) Then
                RaiseEvent PeriodesRowDeleted(Me, New PeriodesRowChangeEvent(CType(e.Row,PeriodesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PeriodesRowDeletingEvent) Is Nothing) Then
                RaiseEvent PeriodesRowDeleting(Me, New PeriodesRowChangeEvent(CType(e.Row,PeriodesRow), e.Action))
            End If
        End Sub
        
        Public Sub RemovePeriodesRow(ByVal row As PeriodesRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class PeriodesRow
        Inherits Global.System.Data.DataRow
        
        Private tablePeriodes As PeriodesDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePeriodes = CType(Me.Table,PeriodesDataTable)
        End Sub
        
        Public Property id() As Long
            Get
                Return CType(Me(Me.tablePeriodes.idColumn),Long)
            End Get
            Set
                Me(Me.tablePeriodes.idColumn) = value
            End Set
        End Property
        
        Public Property IdEmpresa() As Long
            Get
                Return CType(Me(Me.tablePeriodes.IdEmpresaColumn),Long)
            End Get
            Set
                Me(Me.tablePeriodes.IdEmpresaColumn) = value
            End Set
        End Property
        
        Public Property NomExercici() As String
            Get
                Return CType(Me(Me.tablePeriodes.NomExerciciColumn),String)
            End Get
            Set
                Me(Me.tablePeriodes.NomExerciciColumn) = value
            End Set
        End Property
        
        Public Property DataInici() As Date
            Get
                Return CType(Me(Me.tablePeriodes.DataIniciColumn),Date)
            End Get
            Set
                Me(Me.tablePeriodes.DataIniciColumn) = value
            End Set
        End Property
        
        Public Property DataFinal() As Date
            Get
                Return CType(Me(Me.tablePeriodes.DataFinalColumn),Date)
            End Get
            Set
                Me(Me.tablePeriodes.DataFinalColumn) = value
            End Set
        End Property
        
        Public Function IsIdEmpresaNull() As Boolean
            Return Me.IsNull(Me.tablePeriodes.IdEmpresaColumn)
        End Function
        
        Public Sub SetIdEmpresaNull()
            Me(Me.tablePeriodes.IdEmpresaColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNomExerciciNull() As Boolean
            Return Me.IsNull(Me.tablePeriodes.NomExerciciColumn)
        End Function
        
        Public Sub SetNomExerciciNull()
            Me(Me.tablePeriodes.NomExerciciColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsDataIniciNull() As Boolean
            Return Me.IsNull(Me.tablePeriodes.DataIniciColumn)
        End Function
        
        Public Sub SetDataIniciNull()
            Me(Me.tablePeriodes.DataIniciColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsDataFinalNull() As Boolean
            Return Me.IsNull(Me.tablePeriodes.DataFinalColumn)
        End Function
        
        Public Sub SetDataFinalNull()
            Me(Me.tablePeriodes.DataFinalColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    Public Delegate Sub PeriodesRowChangeEventHandler(ByVal sender As Object, ByVal e As PeriodesRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class PeriodesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As PeriodesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As PeriodesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As PeriodesRow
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class Balanc805a1DataTable
        Inherits Global.System.Data.TypedTableBase(Of Balanc805a1Row)
        
        Private columnId As Global.System.Data.DataColumn
        
        Private columnGrup1 As Global.System.Data.DataColumn
        
        Private columnGrup2 As Global.System.Data.DataColumn
        
        Private columnGrup3 As Global.System.Data.DataColumn
        
        Private columnGrup4 As Global.System.Data.DataColumn
        
        Private columnGrup5 As Global.System.Data.DataColumn
        
        Private columnIntitulat As Global.System.Data.DataColumn
        
        Private columnComptesPositius As Global.System.Data.DataColumn
        
        Private columnComptesNegatius As Global.System.Data.DataColumn
        
        Private columnAnyCursPositiu As Global.System.Data.DataColumn
        
        Private columnAnyCursNegatiu As Global.System.Data.DataColumn
        
        Private columnAnteriorPositiu As Global.System.Data.DataColumn
        
        Private columnAnteriorNegatiu As Global.System.Data.DataColumn
        
        Private columnNomFitxer As Global.System.Data.DataColumn
        
        Private columnNomExercici As Global.System.Data.DataColumn
        
        Private columnIdEmpresa As Global.System.Data.DataColumn
        
        Private columnXml1 As Global.System.Data.DataColumn
        
        Private columnXml2 As Global.System.Data.DataColumn
        
        Public Event Balanc805a1RowChanging As Balanc805a1RowChangeEventHandler
        
        Public Event Balanc805a1RowChanged As Balanc805a1RowChangeEventHandler
        
        Public Event Balanc805a1RowDeleting As Balanc805a1RowChangeEventHandler
        
        Public Event Balanc805a1RowDeleted As Balanc805a1RowChangeEventHandler
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Balanc805a1"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnId
            End Get
        End Property
        
        Public ReadOnly Property Grup1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup1
            End Get
        End Property
        
        Public ReadOnly Property Grup2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup2
            End Get
        End Property
        
        Public ReadOnly Property Grup3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup3
            End Get
        End Property
        
        Public ReadOnly Property Grup4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup4
            End Get
        End Property
        
        Public ReadOnly Property Grup5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup5
            End Get
        End Property
        
        Public ReadOnly Property IntitulatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIntitulat
            End Get
        End Property
        
        Public ReadOnly Property ComptesPositiusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComptesPositius
            End Get
        End Property
        
        Public ReadOnly Property ComptesNegatiusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComptesNegatius
            End Get
        End Property
        
        Public ReadOnly Property AnyCursPositiuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnyCursPositiu
            End Get
        End Property
        
        Public ReadOnly Property AnyCursNegatiuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnyCursNegatiu
            End Get
        End Property
        
        Public ReadOnly Property AnteriorPositiuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnteriorPositiu
            End Get
        End Property
        
        Public ReadOnly Property AnteriorNegatiuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnteriorNegatiu
            End Get
        End Property
        
        Public ReadOnly Property NomFitxerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomFitxer
            End Get
        End Property
        
        Public ReadOnly Property NomExerciciColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomExercici
            End Get
        End Property
        
        Public ReadOnly Property IdEmpresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdEmpresa
            End Get
        End Property
        
        Public ReadOnly Property Xml1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnXml1
            End Get
        End Property
        
        Public ReadOnly Property Xml2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnXml2
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As Balanc805a1Row
            Get
                Return CType(Me.Rows(index),Balanc805a1Row)
            End Get
        End Property
        
        Public Overloads Sub AddBalanc805a1Row(ByVal row As Balanc805a1Row)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddBalanc805a1Row(ByVal _Grup1 As String, ByVal _Grup2 As String, ByVal _Grup3 As String, ByVal _Grup4 As String, ByVal _Grup5 As String, ByVal _Intitulat As String, ByVal _ComptesPositius As String, ByVal _ComptesNegatius As String, ByVal _AnyCursPositiu As Double, ByVal _AnyCursNegatiu As Double, ByVal _AnteriorPositiu As Double, ByVal _AnteriorNegatiu As Double, ByVal _NomFitxer As String, ByVal _NomExercici As String, ByVal _IdEmpresa As Long, ByVal _Xml1 As String, ByVal _Xml2 As String) As Balanc805a1Row
            Dim rowBalanc805a1Row As Balanc805a1Row = CType(Me.NewRow,Balanc805a1Row)
            Dim columnValuesArray() As Object = New Object() {Nothing, _Grup1, _Grup2, _Grup3, _Grup4, _Grup5, _Intitulat, _ComptesPositius, _ComptesNegatius, _AnyCursPositiu, _AnyCursNegatiu, _AnteriorPositiu, _AnteriorNegatiu, _NomFitxer, _NomExercici, _IdEmpresa, _Xml1, _Xml2}
            rowBalanc805a1Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowBalanc805a1Row)
            Return rowBalanc805a1Row
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Balanc805a1DataTable = CType(MyBase.Clone,Balanc805a1DataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Balanc805a1DataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnId = MyBase.Columns("Id")
            Me.columnGrup1 = MyBase.Columns("Grup1")
            Me.columnGrup2 = MyBase.Columns("Grup2")
            Me.columnGrup3 = MyBase.Columns("Grup3")
            Me.columnGrup4 = MyBase.Columns("Grup4")
            Me.columnGrup5 = MyBase.Columns("Grup5")
            Me.columnIntitulat = MyBase.Columns("Intitulat")
            Me.columnComptesPositius = MyBase.Columns("ComptesPositius")
            Me.columnComptesNegatius = MyBase.Columns("ComptesNegatius")
            Me.columnAnyCursPositiu = MyBase.Columns("AnyCursPositiu")
            Me.columnAnyCursNegatiu = MyBase.Columns("AnyCursNegatiu")
            Me.columnAnteriorPositiu = MyBase.Columns("AnteriorPositiu")
            Me.columnAnteriorNegatiu = MyBase.Columns("AnteriorNegatiu")
            Me.columnNomFitxer = MyBase.Columns("NomFitxer")
            Me.columnNomExercici = MyBase.Columns("NomExercici")
            Me.columnIdEmpresa = MyBase.Columns("IdEmpresa")
            Me.columnXml1 = MyBase.Columns("Xml1")
            Me.columnXml2 = MyBase.Columns("Xml2")
        End Sub
        
        Private Sub InitClass()
            Me.columnId = New Global.System.Data.DataColumn("Id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId)
            Me.columnGrup1 = New Global.System.Data.DataColumn("Grup1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrup1)
            Me.columnGrup2 = New Global.System.Data.DataColumn("Grup2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrup2)
            Me.columnGrup3 = New Global.System.Data.DataColumn("Grup3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrup3)
            Me.columnGrup4 = New Global.System.Data.DataColumn("Grup4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrup4)
            Me.columnGrup5 = New Global.System.Data.DataColumn("Grup5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrup5)
            Me.columnIntitulat = New Global.System.Data.DataColumn("Intitulat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIntitulat)
            Me.columnComptesPositius = New Global.System.Data.DataColumn("ComptesPositius", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComptesPositius)
            Me.columnComptesNegatius = New Global.System.Data.DataColumn("ComptesNegatius", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComptesNegatius)
            Me.columnAnyCursPositiu = New Global.System.Data.DataColumn("AnyCursPositiu", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnyCursPositiu)
            Me.columnAnyCursNegatiu = New Global.System.Data.DataColumn("AnyCursNegatiu", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnyCursNegatiu)
            Me.columnAnteriorPositiu = New Global.System.Data.DataColumn("AnteriorPositiu", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnteriorPositiu)
            Me.columnAnteriorNegatiu = New Global.System.Data.DataColumn("AnteriorNegatiu", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnteriorNegatiu)
            Me.columnNomFitxer = New Global.System.Data.DataColumn("NomFitxer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomFitxer)
            Me.columnNomExercici = New Global.System.Data.DataColumn("NomExercici", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomExercici)
            Me.columnIdEmpresa = New Global.System.Data.DataColumn("IdEmpresa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdEmpresa)
            Me.columnXml1 = New Global.System.Data.DataColumn("Xml1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXml1)
            Me.columnXml2 = New Global.System.Data.DataColumn("Xml2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXml2)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnId}, true))
            Me.columnId.AutoIncrement = true
            Me.columnId.AutoIncrementSeed = -1
            Me.columnId.AutoIncrementStep = -1
            Me.columnId.AllowDBNull = false
            Me.columnId.Unique = true
            Me.columnGrup1.MaxLength = 9
            Me.columnGrup2.MaxLength = 9
            Me.columnGrup3.MaxLength = 9
            Me.columnGrup4.MaxLength = 9
            Me.columnGrup5.MaxLength = 9
            Me.columnIntitulat.MaxLength = 76
            Me.columnComptesPositius.MaxLength = 256
            Me.columnComptesNegatius.MaxLength = 256
            Me.columnNomFitxer.MaxLength = 46
            Me.columnNomExercici.MaxLength = 46
            Me.columnXml1.MaxLength = 60
            Me.columnXml2.MaxLength = 60
        End Sub
        
        Public Function NewBalanc805a1Row() As Balanc805a1Row
            Return CType(Me.NewRow,Balanc805a1Row)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Balanc805a1Row(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Balanc805a1Row)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Balanc805a1RowChangedEvent) Is Nothing) Then
                RaiseEvent Balanc805a1RowChanged(Me, New Balanc805a1RowChangeEvent(CType(e.Row,Balanc805a1Row), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Balanc805a1RowChangingEvent) Is Nothing) Then
                RaiseEvent Balanc805a1RowChanging(Me, New Balanc805a1RowChangeEvent(CType(e.Row,Balanc805a1Row), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Balanc805a1RowDeletedEvent) Is Nothing) Then
                RaiseEvent Balanc805a1RowDeleted(Me, New Balanc805a1RowChangeEvent(CType(e.Row,Balanc805a1Row), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Balanc805a1RowDeletingEvent) Is Nothing) Then
                RaiseEvent Balanc805a1RowDeleting(Me, New Balanc805a1RowChangeEvent(CType(e.Row,Balanc805a1Row), e.Action))
            End If
        End Sub
        
        Public Sub RemoveBalanc805a1Row(ByVal row As Balanc805a1Row)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Balanc805a1Row
        Inherits Global.System.Data.DataRow
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBalanc805a1 = CType(Me.Table,Balanc805a1DataTable)
        End Sub
        
        Public Property Id() As Long
            Get
                Return CType(Me(Me.tableBalanc805a1.IdColumn),Long)
            End Get
            Set
                Me(Me.tableBalanc805a1.IdColumn) = value
            End Set
        End Property
        
        Public Property Grup1() As String
            Get
                Return CType(Me(Me.tableBalanc805a1.Grup1Column),String)
            End Get
            Set
                Me(Me.tableBalanc805a1.Grup1Column) = value
            End Set
        End Property
        
        Public Property Grup2() As String
            Get
                Return CType(Me(Me.tableBalanc805a1.Grup2Column),String)
            End Get
            Set
                Me(Me.tableBalanc805a1.Grup2Column) = value
            End Set
        End Property
        
        Public Property Grup3() As String
            Get
                Return CType(Me(Me.tableBalanc805a1.Grup3Column),String)
            End Get
            Set
                Me(Me.tableBalanc805a1.Grup3Column) = value
            End Set
        End Property
        
        Public Property Grup4() As String
            Get
                Return CType(Me(Me.tableBalanc805a1.Grup4Column),String)
            End Get
            Set
                Me(Me.tableBalanc805a1.Grup4Column) = value
            End Set
        End Property
        
        Public Property Grup5() As String
            Get
                Return CType(Me(Me.tableBalanc805a1.Grup5Column),String)
            End Get
            Set
                Me(Me.tableBalanc805a1.Grup5Column) = value
            End Set
        End Property
        
        Public Property Intitulat() As String
            Get
                Return CType(Me(Me.tableBalanc805a1.IntitulatColumn),String)
            End Get
            Set
                Me(Me.tableBalanc805a1.IntitulatColumn) = value
            End Set
        End Property
        
        Public Property ComptesPositius() As String
            Get
                Return CType(Me(Me.tableBalanc805a1.ComptesPositiusColumn),String)
            End Get
            Set
                Me(Me.tableBalanc805a1.ComptesPositiusColumn) = value
            End Set
        End Property
        
        Public Property ComptesNegatius() As String
            Get
                Return CType(Me(Me.tableBalanc805a1.ComptesNegatiusColumn),String)
            End Get
            Set
                Me(Me.tableBalanc805a1.ComptesNegatiusColumn) = value
            End Set
        End Property
        
        Public Property AnyCursPositiu() As Double
            Get
                Return CType(Me(Me.tableBalanc805a1.AnyCursPositiuColumn),Double)
            End Get
            Set
                Me(Me.tableBalanc805a1.AnyCursPositiuColumn) = value
            End Set
        End Property
        
        Public Property AnyCursNegatiu() As Double
            Get
                Return CType(Me(Me.tableBalanc805a1.AnyCursNegatiuColumn),Double)
            End Get
            Set
                Me(Me.tableBalanc805a1.AnyCursNegatiuColumn) = value
            End Set
        End Property
        
        Public Property AnteriorPositiu() As Double
            Get
                Return CType(Me(Me.tableBalanc805a1.AnteriorPositiuColumn),Double)
            End Get
            Set
                Me(Me.tableBalanc805a1.AnteriorPositiuColumn) = value
            End Set
        End Property
        
        Public Property AnteriorNegatiu() As Double
            Get
                Return CType(Me(Me.tableBalanc805a1.AnteriorNegatiuColumn),Double)
            End Get
            Set
                Me(Me.tableBalanc805a1.AnteriorNegatiuColumn) = value
            End Set
        End Property
        
        Public Property NomFitxer() As String
            Get
                Return CType(Me(Me.tableBalanc805a1.NomFitxerColumn),String)
            End Get
            Set
                Me(Me.tableBalanc805a1.NomFitxerColumn) = value
            End Set
        End Property
        
        Public Property NomExercici() As String
            Get
                Return CType(Me(Me.tableBalanc805a1.NomExerciciColumn),String)
            End Get
            Set
                Me(Me.tableBalanc805a1.NomExerciciColumn) = value
            End Set
        End Property
        
        Public Property IdEmpresa() As Long
            Get
                Return CType(Me(Me.tableBalanc805a1.IdEmpresaColumn),Long)
            End Get
            Set
                Me(Me.tableBalanc805a1.IdEmpresaColumn) = value
            End Set
        End Property
        
        Public Property Xml1() As String
            Get
                Return CType(Me(Me.tableBalanc805a1.Xml1Column),String)
            End Get
            Set
                Me(Me.tableBalanc805a1.Xml1Column) = value
            End Set
        End Property
        
        Public Property Xml2() As String
            Get
                Return CType(Me(Me.tableBalanc805a1.Xml2Column),String)
            End Get
            Set
                Me(Me.tableBalanc805a1.Xml2Column) = value
            End Set
        End Property
        
        Public Function IsGrup1Null() As Boolean
            Return Me.IsNull(Me.tableBalanc805a1.Grup1Column)
        End Function
        
        Public Sub SetGrup1Null()
            Me(Me.tableBalanc805a1.Grup1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsGrup2Null() As Boolean
            Return Me.IsNull(Me.tableBalanc805a1.Grup2Column)
        End Function
        
        Public Sub SetGrup2Null()
            Me(Me.tableBalanc805a1.Grup2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsGrup3Null() As Boolean
            Return Me.IsNull(Me.tableBalanc805a1.Grup3Column)
        End Function
        
        Public Sub SetGrup3Null()
            Me(Me.tableBalanc805a1.Grup3Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsGrup4Null() As Boolean
            Return Me.IsNull(Me.tableBalanc805a1.Grup4Column)
        End Function
        
        Public Sub SetGrup4Null()
            Me(Me.tableBalanc805a1.Grup4Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsGrup5Null() As Boolean
            Return Me.IsNull(Me.tableBalanc805a1.Grup5Column)
        End Function
        
        Public Sub SetGrup5Null()
            Me(Me.tableBalanc805a1.Grup5Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsIntitulatNull() As Boolean
            Return Me.IsNull(Me.tableBalanc805a1.IntitulatColumn)
        End Function
        
        Public Sub SetIntitulatNull()
            Me(Me.tableBalanc805a1.IntitulatColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsComptesPositiusNull() As Boolean
            Return Me.IsNull(Me.tableBalanc805a1.ComptesPositiusColumn)
        End Function
        
        Public Sub SetComptesPositiusNull()
            Me(Me.tableBalanc805a1.ComptesPositiusColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsComptesNegatiusNull() As Boolean
            Return Me.IsNull(Me.tableBalanc805a1.ComptesNegatiusColumn)
        End Function
        
        Public Sub SetComptesNegatiusNull()
            Me(Me.tableBalanc805a1.ComptesNegatiusColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsAnyCursPositiuNull() As Boolean
            Return Me.IsNull(Me.tableBalanc805a1.AnyCursPositiuColumn)
        End Function
        
        Public Sub SetAnyCursPositiuNull()
            Me(Me.tableBalanc805a1.AnyCursPositiuColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsAnyCursNegatiuNull() As Boolean
            Return Me.IsNull(Me.tableBalanc805a1.AnyCursNegatiuColumn)
        End Function
        
        Public Sub SetAnyCursNegatiuNull()
            Me(Me.tableBalanc805a1.AnyCursNegatiuColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsAnteriorPositiuNull() As Boolean
            Return Me.IsNull(Me.tableBalanc805a1.AnteriorPositiuColumn)
        End Function
        
        Public Sub SetAnteriorPositiuNull()
            Me(Me.tableBalanc805a1.AnteriorPositiuColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsAnteriorNegatiuNull() As Boolean
            Return Me.IsNull(Me.tableBalanc805a1.AnteriorNegatiuColumn)
        End Function
        
        Public Sub SetAnteriorNegatiuNull()
            Me(Me.tableBalanc805a1.AnteriorNegatiuColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNomFitxerNull() As Boolean
            Return Me.IsNull(Me.tableBalanc805a1.NomFitxerColumn)
        End Function
        
        Public Sub SetNomFitxerNull()
            Me(Me.tableBalanc805a1.NomFitxerColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNomExerciciNull() As Boolean
            Return Me.IsNull(Me.tableBalanc805a1.NomExerciciColumn)
        End Function
        
        Public Sub SetNomExerciciNull()
            Me(Me.tableBalanc805a1.NomExerciciColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsIdEmpresaNull() As Boolean
            Return Me.IsNull(Me.tableBalanc805a1.IdEmpresaColumn)
        End Function
        
        Public Sub SetIdEmpresaNull()
            Me(Me.tableBalanc805a1.IdEmpresaColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsXml1Null() As Boolean
            Return Me.IsNull(Me.tableBalanc805a1.Xml1Column)
        End Function
        
        Public Sub SetXml1Null()
            Me(Me.tableBalanc805a1.Xml1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsXml2Null() As Boolean
            Return Me.IsNull(Me.tableBalanc805a1.Xml2Column)
        End Function
    End Class
    
    Public Delegate Sub Balanc805a1RowChangeEventHandler(ByVal sender As Object, ByVal e As Balanc805a1RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class Balanc805a1RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Balanc805a1Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As Balanc805a1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As Balanc805a1Row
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class BalancAP9DataTable
        Inherits Global.System.Data.TypedTableBase(Of BalancAP9Row)
        
        Private columnId As Global.System.Data.DataColumn
        
        Private columnGrup1 As Global.System.Data.DataColumn
        
        Private columnGrup2 As Global.System.Data.DataColumn
        
        Private columnGrup3 As Global.System.Data.DataColumn
        
        Private columnGrup4 As Global.System.Data.DataColumn
        
        Private columnGrup5 As Global.System.Data.DataColumn
        
        Private columnIntitulat As Global.System.Data.DataColumn
        
        Private columnComptesPositius As Global.System.Data.DataColumn
        
        Private columnComptesNegatius As Global.System.Data.DataColumn
        
        Private columnAnyCursPositiu As Global.System.Data.DataColumn
        
        Private columnAnyCursNegatiu As Global.System.Data.DataColumn
        
        Private columnAnteriorPositiu As Global.System.Data.DataColumn
        
        Private columnAnteriorNegatiu As Global.System.Data.DataColumn
        
        Private columnNomFitxer As Global.System.Data.DataColumn
        
        Private columnNomExercici As Global.System.Data.DataColumn
        
        Private columnIdEmpresa As Global.System.Data.DataColumn
        
        Public Event BalancAP9RowChanging As BalancAP9RowChangeEventHandler
        
        Public Event BalancAP9RowChanged As BalancAP9RowChangeEventHandler
        
        Public Event BalancAP9RowDeleting As BalancAP9RowChangeEventHandler
        
        Public Event BalancAP9RowDeleted As BalancAP9RowChangeEventHandler
        
        Public Sub New()
            MyBase.New
            Me.TableName = "BalancAP9"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnId
            End Get
        End Property
        
        Public ReadOnly Property Grup1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup1
            End Get
        End Property
        
        Public ReadOnly Property Grup2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup2
            End Get
        End Property
        
        Public ReadOnly Property Grup3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup3
            End Get
        End Property
        
        Public ReadOnly Property Grup4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup4
            End Get
        End Property
        
        Public ReadOnly Property Grup5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup5
            End Get
        End Property
        
        Public ReadOnly Property IntitulatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIntitulat
            End Get
        End Property
        
        Public ReadOnly Property ComptesPositiusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComptesPositius
            End Get
        End Property
        
        Public ReadOnly Property ComptesNegatiusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComptesNegatius
            End Get
        End Property
        
        Public ReadOnly Property AnyCursPositiuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnyCursPositiu
            End Get
        End Property
        
        Public ReadOnly Property AnyCursNegatiuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnyCursNegatiu
            End Get
        End Property
        
        Public ReadOnly Property AnteriorPositiuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnteriorPositiu
            End Get
        End Property
        
        Public ReadOnly Property AnteriorNegatiuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnteriorNegatiu
            End Get
        End Property
        
        Public ReadOnly Property NomFitxerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomFitxer
            End Get
        End Property
        
        Public ReadOnly Property NomExerciciColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomExercici
            End Get
        End Property
        
        Public ReadOnly Property IdEmpresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdEmpresa
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As BalancAP9Row
            Get
                Return CType(Me.Rows(index),BalancAP9Row)
            End Get
        End Property
        
        Public Overloads Sub AddBalancAP9Row(ByVal row As BalancAP9Row)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddBalancAP9Row(ByVal _Grup1 As String, ByVal _Grup2 As String, ByVal _Grup3 As String, ByVal _Grup4 As String, ByVal _Grup5 As String, ByVal _Intitulat As String, ByVal _ComptesPositius As String, ByVal _ComptesNegatius As String, ByVal _AnyCursPositiu As Double, ByVal _AnyCursNegatiu As Double, ByVal _AnteriorPositiu As Double, ByVal _AnteriorNegatiu As Double, ByVal _NomFitxer As String, ByVal _NomExercici As String, ByVal _IdEmpresa As Long) As BalancAP9Row
            Dim rowBalancAP9Row As BalancAP9Row = CType(Me.NewRow,BalancAP9Row)
            Dim columnValuesArray() As Object = New Object() {Nothing, _Grup1, _Grup2, _Grup3, _Grup4, _Grup5, _Intitulat, _ComptesPositius, _ComptesNegatius, _AnyCursPositiu, _AnyCursNegatiu, _AnteriorPositiu, _AnteriorNegatiu, _NomFitxer, _NomExercici, _IdEmpresa}
            rowBalancAP9Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowBalancAP9Row)
            Return rowBalancAP9Row
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BalancAP9DataTable = CType(MyBase.Clone,BalancAP9DataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BalancAP9DataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnId = MyBase.Columns("Id")
            Me.columnGrup1 = MyBase.Columns("Grup1")
            Me.columnGrup2 = MyBase.Columns("Grup2")
            Me.columnGrup3 = MyBase.Columns("Grup3")
            Me.columnGrup4 = MyBase.Columns("Grup4")
            Me.columnGrup5 = MyBase.Columns("Grup5")
            Me.columnIntitulat = MyBase.Columns("Intitulat")
            Me.columnComptesPositius = MyBase.Columns("ComptesPositius")
            Me.columnComptesNegatius = MyBase.Columns("ComptesNegatius")
            Me.columnAnyCursPositiu = MyBase.Columns("AnyCursPositiu")
            Me.columnAnyCursNegatiu = MyBase.Columns("AnyCursNegatiu")
            Me.columnAnteriorPositiu = MyBase.Columns("AnteriorPositiu")
            Me.columnAnteriorNegatiu = MyBase.Columns("AnteriorNegatiu")
            Me.columnNomFitxer = MyBase.Columns("NomFitxer")
            Me.columnNomExercici = MyBase.Columns("NomExercici")
            Me.columnIdEmpresa = MyBase.Columns("IdEmpresa")
        End Sub
        
        Private Sub InitClass()
            Me.columnId = New Global.System.Data.DataColumn("Id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId)
            Me.columnGrup1 = New Global.System.Data.DataColumn("Grup1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrup1)
            Me.columnGrup2 = New Global.System.Data.DataColumn("Grup2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrup2)
            Me.columnGrup3 = New Global.System.Data.DataColumn("Grup3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrup3)
            Me.columnGrup4 = New Global.System.Data.DataColumn("Grup4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrup4)
            Me.columnGrup5 = New Global.System.Data.DataColumn("Grup5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrup5)
            Me.columnIntitulat = New Global.System.Data.DataColumn("Intitulat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIntitulat)
            Me.columnComptesPositius = New Global.System.Data.DataColumn("ComptesPositius", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComptesPositius)
            Me.columnComptesNegatius = New Global.System.Data.DataColumn("ComptesNegatius", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComptesNegatius)
            Me.columnAnyCursPositiu = New Global.System.Data.DataColumn("AnyCursPositiu", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnyCursPositiu)
            Me.columnAnyCursNegatiu = New Global.System.Data.DataColumn("AnyCursNegatiu", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnyCursNegatiu)
            Me.columnAnteriorPositiu = New Global.System.Data.DataColumn("AnteriorPositiu", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnteriorPositiu)
            Me.columnAnteriorNegatiu = New Global.System.Data.DataColumn("AnteriorNegatiu", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnteriorNegatiu)
            Me.columnNomFitxer = New Global.System.Data.DataColumn("NomFitxer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomFitxer)
            Me.columnNomExercici = New Global.System.Data.DataColumn("NomExercici", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomExercici)
            Me.columnIdEmpresa = New Global.System.Data.DataColumn("IdEmpresa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdEmpresa)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnId}, true))
            Me.columnId.AutoIncrement = true
            Me.columnId.AutoIncrementSeed = -1
            Me.columnId.AutoIncrementStep = -1
            Me.columnId.AllowDBNull = false
            Me.columnId.Unique = true
            Me.columnGrup1.MaxLength = 9
            Me.columnGrup2.MaxLength = 9
            Me.columnGrup3.MaxLength = 9
            Me.columnGrup4.MaxLength = 9
            Me.columnGrup5.MaxLength = 9
            Me.columnIntitulat.MaxLength = 76
            Me.columnComptesPositius.MaxLength = 256
            Me.columnComptesNegatius.MaxLength = 256
            Me.columnNomFitxer.MaxLength = 46
            Me.columnNomExercici.MaxLength = 46
        End Sub
        
        Public Function NewBalancAP9Row() As BalancAP9Row
            Return CType(Me.NewRow,BalancAP9Row)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BalancAP9Row(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BalancAP9Row)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.BalancAP9RowChangedEvent) Is Nothing) Then
                RaiseEvent BalancAP9RowChanged(Me, New BalancAP9RowChangeEvent(CType(e.Row,BalancAP9Row), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.BalancAP9RowChangingEvent) Is Nothing) Then
                RaiseEvent BalancAP9RowChanging(Me, New BalancAP9RowChangeEvent(CType(e.Row,BalancAP9Row), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.BalancAP9RowDeletedEvent) Is Nothing) Then
                RaiseEvent BalancAP9RowDeleted(Me, New BalancAP9RowChangeEvent(CType(e.Row,BalancAP9Row), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.BalancAP9RowDeletingEvent) Is Nothing) Then
                RaiseEvent BalancAP9RowDeleting(Me, New BalancAP9RowChangeEvent(CType(e.Row,BalancAP9Row), e.Action))
            End If
        End Sub
        
        Public Sub RemoveBalancAP9Row(ByVal row As BalancAP9Row)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    Public Delegate Sub BalancAP9RowChangeEventHandler(ByVal sender As Object, ByVal e As BalancAP9RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class BalancAP9RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As BalancAP9Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As BalancAP9Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As BalancAP9Row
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class ImpostDataTable
        Inherits Global.System.Data.TypedTableBase(Of ImpostRow)
        
        Private columnId As Global.System.Data.DataColumn
        
        Private columnNomExercici As Global.System.Data.DataColumn
        
        Private columnIdEmpresa As Global.System.Data.DataColumn
        
        Private columnCompte As Global.System.Data.DataColumn
        
        Private columnPercentatge As Global.System.Data.DataColumn
        
        Private columnTipus As Global.System.Data.DataColumn
        
        Public Event ImpostRowChanging As ImpostRowChangeEventHandler
        
        Public Event ImpostRowChanged As ImpostRowChangeEventHandler
        
        Public Event ImpostRowDeleting As ImpostRowChangeEventHandler
        
        Public Event ImpostRowDeleted As ImpostRowChangeEventHandler
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Impost"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnId
            End Get
        End Property
        
        Public ReadOnly Property NomExerciciColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomExercici
            End Get
        End Property
        
        Public ReadOnly Property IdEmpresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdEmpresa
            End Get
        End Property
        
        Public ReadOnly Property CompteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompte
            End Get
        End Property
        
        Public ReadOnly Property PercentatgeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPercentatge
            End Get
        End Property
        
        Public ReadOnly Property TipusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipus
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As ImpostRow
            Get
                Return CType(Me.Rows(index),ImpostRow)
            End Get
        End Property
        
        Public Overloads Sub AddImpostRow(ByVal row As ImpostRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddImpostRow(ByVal _NomExercici As String, ByVal _IdEmpresa As Long, ByVal _Compte As String, ByVal _Percentatge As Double, ByVal _Tipus As String) As ImpostRow
            Dim rowImpostRow As ImpostRow = CType(Me.NewRow,ImpostRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, _NomExercici, _IdEmpresa, _Compte, _Percentatge, _Tipus}
            rowImpostRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowImpostRow)
            Return rowImpostRow
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ImpostDataTable = CType(MyBase.Clone,ImpostDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ImpostDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnId = MyBase.Columns("Id")
            Me.columnNomExercici = MyBase.Columns("NomExercici")
            Me.columnIdEmpresa = MyBase.Columns("IdEmpresa")
            Me.columnCompte = MyBase.Columns("Compte")
            Me.columnPercentatge = MyBase.Columns("Percentatge")
            Me.columnTipus = MyBase.Columns("Tipus")
        End Sub
        
        Private Sub InitClass()
            Me.columnId = New Global.System.Data.DataColumn("Id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId)
            Me.columnNomExercici = New Global.System.Data.DataColumn("NomExercici", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomExercici)
            Me.columnIdEmpresa = New Global.System.Data.DataColumn("IdEmpresa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdEmpresa)
            Me.columnCompte = New Global.System.Data.DataColumn("Compte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompte)
            Me.columnPercentatge = New Global.System.Data.DataColumn("Percentatge", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPercentatge)
            Me.columnTipus = New Global.System.Data.DataColumn("Tipus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipus)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnId}, true))
            Me.columnId.AutoIncrement = true
            Me.columnId.AutoIncrementSeed = -1
            Me.columnId.AutoIncrementStep = -1
            Me.columnId.AllowDBNull = false
            Me.columnId.Unique = true
            Me.columnNomExercici.MaxLength = 11
            Me.columnCompte.MaxLength = 9
            Me.columnTipus.MaxLength = 60
        End Sub
        
        Public Function NewImpostRow() As ImpostRow
            Return CType(Me.NewRow,ImpostRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ImpostRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ImpostRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ImpostRowChangedEvent) Is Nothing) Then
                RaiseEvent ImpostRowChanged(Me, New ImpostRowChangeEvent(CType(e.Row,ImpostRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ImpostRowChangingEvent) Is Nothing) Then
                RaiseEvent ImpostRowChanging(Me, New ImpostRowChangeEvent(CType(e.Row,ImpostRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ImpostRowDeletedEvent) Is Nothing) Then
                RaiseEvent ImpostRowDeleted(Me, New ImpostRowChangeEvent(CType(e.Row,ImpostRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ImpostRowDeletingEvent) Is Nothing) Then
                RaiseEvent ImpostRowDeleting(Me, New ImpostRowChangeEvent(CType(e.Row,ImpostRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveImpostRow(ByVal row As ImpostRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    Public Delegate Sub ImpostRowChangeEventHandler(ByVal sender As Object, ByVal e As ImpostRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ImpostRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ImpostRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As ImpostRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As ImpostRow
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class ComptesMalConciliatsDataTable
        Inherits Global.System.Data.TypedTableBase(Of ComptesMalConciliatsRow)
        
        Private columnCompte As Global.System.Data.DataColumn
        
        Private columnProblema As Global.System.Data.DataColumn
        
        Public Event ComptesMalConciliatsRowChanging As ComptesMalConciliatsRowChangeEventHandler
        
        Public Event ComptesMalConciliatsRowChanged As ComptesMalConciliatsRowChangeEventHandler
        
        Public Event ComptesMalConciliatsRowDeleting As ComptesMalConciliatsRowChangeEventHandler
        
        Public Event ComptesMalConciliatsRowDeleted As ComptesMalConciliatsRowChangeEventHandler
        
        Public Sub New()
            MyBase.New
            Me.TableName = "ComptesMalConciliats"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CompteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompte
            End Get
        End Property
        
        Public ReadOnly Property ProblemaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProblema
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As ComptesMalConciliatsRow
            Get
                Return CType(Me.Rows(index),ComptesMalConciliatsRow)
            End Get
        End Property
        
        Public Overloads Sub AddComptesMalConciliatsRow(ByVal row As ComptesMalConciliatsRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddComptesMalConciliatsRow(ByVal _Compte As String, ByVal _Problema As String) As ComptesMalConciliatsRow
            Dim rowComptesMalConciliatsRow As ComptesMalConciliatsRow = CType(Me.NewRow,ComptesMalConciliatsRow)
            Dim columnValuesArray() As Object = New Object() {_Compte, _Problema}
            rowComptesMalConciliatsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowComptesMalConciliatsRow)
            Return rowComptesMalConciliatsRow
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ComptesMalConciliatsDataTable = CType(MyBase.Clone,ComptesMalConciliatsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ComptesMalConciliatsDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCompte = MyBase.Columns("Compte")
            Me.columnProblema = MyBase.Columns("Problema")
        End Sub
        
        Private Sub InitClass()
            Me.columnCompte = New Global.System.Data.DataColumn("Compte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompte)
            Me.columnProblema = New Global.System.Data.DataColumn("Problema", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProblema)
        End Sub
        
        Public Function NewComptesMalConciliatsRow() As ComptesMalConciliatsRow
            Return CType(Me.NewRow,ComptesMalConciliatsRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ComptesMalConciliatsRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ComptesMalConciliatsRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ComptesMalConciliatsRowChangedEvent) Is Nothing) Then
                RaiseEvent ComptesMalConciliatsRowChanged(Me, New ComptesMalConciliatsRowChangeEvent(CType(e.Row,ComptesMalConciliatsRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ComptesMalConciliatsRowChangingEvent) Is Nothing) Then
                RaiseEvent ComptesMalConciliatsRowChanging(Me, New ComptesMalConciliatsRowChangeEvent(CType(e.Row,ComptesMalConciliatsRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ComptesMalConciliatsRowDeletedEvent) Is Nothing) Then
                RaiseEvent ComptesMalConciliatsRowDeleted(Me, New ComptesMalConciliatsRowChangeEvent(CType(e.Row,ComptesMalConciliatsRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ComptesMalConciliatsRowDeletingEvent) Is Nothing) Then
                RaiseEvent ComptesMalConciliatsRowDeleting(Me, New ComptesMalConciliatsRowChangeEvent(CType(e.Row,ComptesMalConciliatsRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveComptesMalConciliatsRow(ByVal row As ComptesMalConciliatsRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    Public Delegate Sub ComptesMalConciliatsRowChangeEventHandler(ByVal sender As Object, ByVal e As ComptesMalConciliatsRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ComptesMalConciliatsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ComptesMalConciliatsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As ComptesMalConciliatsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As ComptesMalConciliatsRow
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class CoherenciaIGIDataTable
        Inherits Global.System.Data.TypedTableBase(Of CoherenciaIGIRow)
        
        Private columnOperacio As Global.System.Data.DataColumn
        
        Private columnApunt As Global.System.Data.DataColumn
        
        Private columnDates As Global.System.Data.DataColumn
        
        Private columnMoneda As Global.System.Data.DataColumn
        
        Private columnCanvi As Global.System.Data.DataColumn
        
        Private columnCompte As Global.System.Data.DataColumn
        
        Private columnClau As Global.System.Data.DataColumn
        
        Private columnDebit As Global.System.Data.DataColumn
        
        Private columnVenciment As Global.System.Data.DataColumn
        
        Private columnEstatOperacio As Global.System.Data.DataColumn
        
        Private columnUsuari As Global.System.Data.DataColumn
        
        Private columnCredit As Global.System.Data.DataColumn
        
        Private columnNomExercici As Global.System.Data.DataColumn
        
        Private columnCentreCost As Global.System.Data.DataColumn
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnConcepte As Global.System.Data.DataColumn
        
        Private columnConciliat As Global.System.Data.DataColumn
        
        Private columnDescCompte As Global.System.Data.DataColumn
        
        Private columnImport As Global.System.Data.DataColumn
        
        Private columnIdEmpresa As Global.System.Data.DataColumn
        
        Private columnContConci As Global.System.Data.DataColumn
        
        Private columnNumAmortitzacio As Global.System.Data.DataColumn
        
        Private columnDocument As Global.System.Data.DataColumn
        
        Private columnImportMultiM As Global.System.Data.DataColumn
        
        Private columnIGIValor As Global.System.Data.DataColumn
        
        Private columnBaseImponible As Global.System.Data.DataColumn
        
        Private columnDiferencia As Global.System.Data.DataColumn
        
        Public Event CoherenciaIGIRowChanging As CoherenciaIGIRowChangeEventHandler
        
        Public Event CoherenciaIGIRowChanged As CoherenciaIGIRowChangeEventHandler
        
        Public Event CoherenciaIGIRowDeleting As CoherenciaIGIRowChangeEventHandler
        
        Public Event CoherenciaIGIRowDeleted As CoherenciaIGIRowChangeEventHandler
        
        Public Sub New()
            MyBase.New
            Me.TableName = "CoherenciaIGI"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property OperacioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOperacio
            End Get
        End Property
        
        Public ReadOnly Property ApuntColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnApunt
            End Get
        End Property
        
        Public ReadOnly Property DatesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDates
            End Get
        End Property
        
        Public ReadOnly Property MonedaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoneda
            End Get
        End Property
        
        Public ReadOnly Property CanviColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCanvi
            End Get
        End Property
        
        Public ReadOnly Property CompteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompte
            End Get
        End Property
        
        Public ReadOnly Property ClauColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClau
            End Get
        End Property
        
        Public ReadOnly Property DebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebit
            End Get
        End Property
        
        Public ReadOnly Property VencimentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVenciment
            End Get
        End Property
        
        Public ReadOnly Property EstatOperacioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEstatOperacio
            End Get
        End Property
        
        Public ReadOnly Property UsuariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsuari
            End Get
        End Property
        
        Public ReadOnly Property CreditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCredit
            End Get
        End Property
        
        Public ReadOnly Property NomExerciciColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomExercici
            End Get
        End Property
        
        Public ReadOnly Property CentreCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCentreCost
            End Get
        End Property
        
        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property
        
        Public ReadOnly Property ConcepteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConcepte
            End Get
        End Property
        
        Public ReadOnly Property ConciliatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConciliat
            End Get
        End Property
        
        Public ReadOnly Property DescCompteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescCompte
            End Get
        End Property
        
        Public ReadOnly Property ImportColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImport
            End Get
        End Property
        
        Public ReadOnly Property IdEmpresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdEmpresa
            End Get
        End Property
        
        Public ReadOnly Property ContConciColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContConci
            End Get
        End Property
        
        Public ReadOnly Property NumAmortitzacioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumAmortitzacio
            End Get
        End Property
        
        Public ReadOnly Property DocumentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocument
            End Get
        End Property
        
        Public ReadOnly Property ImportMultiMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImportMultiM
            End Get
        End Property
        
        Public ReadOnly Property IGIValorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIGIValor
            End Get
        End Property
        
        Public ReadOnly Property BaseImponibleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaseImponible
            End Get
        End Property
        
        Public ReadOnly Property DiferenciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiferencia
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As CoherenciaIGIRow
            Get
                Return CType(Me.Rows(index),CoherenciaIGIRow)
            End Get
        End Property
        
        Public Overloads Sub AddCoherenciaIGIRow(ByVal row As CoherenciaIGIRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddCoherenciaIGIRow(ByVal _Operacio As Long, ByVal _Apunt As Integer, ByVal _Dates As String, ByVal _Moneda As String, ByVal _Canvi As Double, ByVal _Compte As String, ByVal _Clau As String, ByVal _Debit As Double, ByVal _Venciment As String, ByVal _EstatOperacio As String, ByVal _Usuari As String, ByVal _Credit As Double, ByVal _NomExercici As String, ByVal _CentreCost As String, ByVal _id As Integer, ByVal _Concepte As String, ByVal _Conciliat As String, ByVal _DescCompte As String, ByVal _Import As Double, ByVal _IdEmpresa As Integer, ByVal _ContConci As Integer, ByVal _NumAmortitzacio As Long, ByVal _Document As String, ByVal _ImportMultiM As Decimal, ByVal _IGIValor As Decimal, ByVal _BaseImponible As Decimal, ByVal _Diferencia As String) As CoherenciaIGIRow
            Dim rowCoherenciaIGIRow As CoherenciaIGIRow = CType(Me.NewRow,CoherenciaIGIRow)
            Dim columnValuesArray() As Object = New Object() {_Operacio, _Apunt, _Dates, _Moneda, _Canvi, _Compte, _Clau, _Debit, _Venciment, _EstatOperacio, _Usuari, _Credit, _NomExercici, _CentreCost, _id, _Concepte, _Conciliat, _DescCompte, _Import, _IdEmpresa, _ContConci, _NumAmortitzacio, _Document, _ImportMultiM, _IGIValor, _BaseImponible, _Diferencia}
            rowCoherenciaIGIRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCoherenciaIGIRow)
            Return rowCoherenciaIGIRow
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CoherenciaIGIDataTable = CType(MyBase.Clone,CoherenciaIGIDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CoherenciaIGIDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnOperacio = MyBase.Columns("Operacio")
            Me.columnApunt = MyBase.Columns("Apunt")
            Me.columnDates = MyBase.Columns("Dates")
            Me.columnMoneda = MyBase.Columns("Moneda")
            Me.columnCanvi = MyBase.Columns("Canvi")
            Me.columnCompte = MyBase.Columns("Compte")
            Me.columnClau = MyBase.Columns("Clau")
            Me.columnDebit = MyBase.Columns("Debit")
            Me.columnVenciment = MyBase.Columns("Venciment")
            Me.columnEstatOperacio = MyBase.Columns("EstatOperacio")
            Me.columnUsuari = MyBase.Columns("Usuari")
            Me.columnCredit = MyBase.Columns("Credit")
            Me.columnNomExercici = MyBase.Columns("NomExercici")
            Me.columnCentreCost = MyBase.Columns("CentreCost")
            Me.columnid = MyBase.Columns("id")
            Me.columnConcepte = MyBase.Columns("Concepte")
            Me.columnConciliat = MyBase.Columns("Conciliat")
            Me.columnDescCompte = MyBase.Columns("DescCompte")
            Me.columnImport = MyBase.Columns("Import")
            Me.columnIdEmpresa = MyBase.Columns("IdEmpresa")
            Me.columnContConci = MyBase.Columns("ContConci")
            Me.columnNumAmortitzacio = MyBase.Columns("NumAmortitzacio")
            Me.columnDocument = MyBase.Columns("Document")
            Me.columnImportMultiM = MyBase.Columns("ImportMultiM")
            Me.columnIGIValor = MyBase.Columns("IGIValor")
            Me.columnBaseImponible = MyBase.Columns("BaseImponible")
            Me.columnDiferencia = MyBase.Columns("Diferencia")
        End Sub
        
        Private Sub InitClass()
            Me.columnOperacio = New Global.System.Data.DataColumn("Operacio", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperacio)
            Me.columnApunt = New Global.System.Data.DataColumn("Apunt", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnApunt)
            Me.columnDates = New Global.System.Data.DataColumn("Dates", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDates)
            Me.columnMoneda = New Global.System.Data.DataColumn("Moneda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoneda)
            Me.columnCanvi = New Global.System.Data.DataColumn("Canvi", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCanvi)
            Me.columnCompte = New Global.System.Data.DataColumn("Compte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompte)
            Me.columnClau = New Global.System.Data.DataColumn("Clau", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClau)
            Me.columnDebit = New Global.System.Data.DataColumn("Debit", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebit)
            Me.columnVenciment = New Global.System.Data.DataColumn("Venciment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVenciment)
            Me.columnEstatOperacio = New Global.System.Data.DataColumn("EstatOperacio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstatOperacio)
            Me.columnUsuari = New Global.System.Data.DataColumn("Usuari", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsuari)
            Me.columnCredit = New Global.System.Data.DataColumn("Credit", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit)
            Me.columnNomExercici = New Global.System.Data.DataColumn("NomExercici", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomExercici)
            Me.columnCentreCost = New Global.System.Data.DataColumn("CentreCost", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCentreCost)
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnConcepte = New Global.System.Data.DataColumn("Concepte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConcepte)
            Me.columnConciliat = New Global.System.Data.DataColumn("Conciliat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConciliat)
            Me.columnDescCompte = New Global.System.Data.DataColumn("DescCompte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescCompte)
            Me.columnImport = New Global.System.Data.DataColumn("Import", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImport)
            Me.columnIdEmpresa = New Global.System.Data.DataColumn("IdEmpresa", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdEmpresa)
            Me.columnContConci = New Global.System.Data.DataColumn("ContConci", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContConci)
            Me.columnNumAmortitzacio = New Global.System.Data.DataColumn("NumAmortitzacio", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumAmortitzacio)
            Me.columnDocument = New Global.System.Data.DataColumn("Document", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocument)
            Me.columnImportMultiM = New Global.System.Data.DataColumn("ImportMultiM", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImportMultiM)
            Me.columnIGIValor = New Global.System.Data.DataColumn("IGIValor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIGIValor)
            Me.columnBaseImponible = New Global.System.Data.DataColumn("BaseImponible", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBaseImponible)
            Me.columnDiferencia = New Global.System.Data.DataColumn("Diferencia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiferencia)
        End Sub
        
        Public Function NewCoherenciaIGIRow() As CoherenciaIGIRow
            Return CType(Me.NewRow,CoherenciaIGIRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CoherenciaIGIRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CoherenciaIGIRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CoherenciaIGIRowChangedEvent) Is Nothing) Then
                RaiseEvent CoherenciaIGIRowChanged(Me, New CoherenciaIGIRowChangeEvent(CType(e.Row,CoherenciaIGIRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CoherenciaIGIRowChangingEvent) Is Nothing) Then
                RaiseEvent CoherenciaIGIRowChanging(Me, New CoherenciaIGIRowChangeEvent(CType(e.Row,CoherenciaIGIRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CoherenciaIGIRowDeletedEvent) Is Nothing) Then
                RaiseEvent CoherenciaIGIRowDeleted(Me, New CoherenciaIGIRowChangeEvent(CType(e.Row,CoherenciaIGIRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CoherenciaIGIRowDeletingEvent) Is Nothing) Then
                RaiseEvent CoherenciaIGIRowDeleting(Me, New CoherenciaIGIRowChangeEvent(CType(e.Row,CoherenciaIGIRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveCoherenciaIGIRow(ByVal row As CoherenciaIGIRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class CoherenciaIGIRow
        Inherits Global.System.Data.DataRow
        
        Public Function IsOperacioNull() As Boolean
            Return Me.IsNull(Me.tableCoherenciaIGI.OperacioColumn)
        End Function
        
        Public Sub SetOperacioNull()
            Me(Me.tableCoherenciaIGI.OperacioColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsDebitNull() As Boolean
            Return Me.IsNull(Me.tableCoherenciaIGI.DebitColumn)
        End Function
        
        Public Sub SetDebitNull()
            Me(Me.tableCoherenciaIGI.DebitColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsVencimentNull() As Boolean
            Return Me.IsNull(Me.tableCoherenciaIGI.VencimentColumn)
        End Function
        
        Public Sub SetVencimentNull()
            Me(Me.tableCoherenciaIGI.VencimentColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsEstatOperacioNull() As Boolean
            Return Me.IsNull(Me.tableCoherenciaIGI.EstatOperacioColumn)
        End Function
        
        Public Sub SetEstatOperacioNull()
            Me(Me.tableCoherenciaIGI.EstatOperacioColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUsuariNull() As Boolean
            Return Me.IsNull(Me.tableCoherenciaIGI.UsuariColumn)
        End Function
        
        Public Sub SetUsuariNull()
            Me(Me.tableCoherenciaIGI.UsuariColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCreditNull() As Boolean
            Return Me.IsNull(Me.tableCoherenciaIGI.CreditColumn)
        End Function
        
        Public Sub SetCreditNull()
            Me(Me.tableCoherenciaIGI.CreditColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNomExerciciNull() As Boolean
            Return Me.IsNull(Me.tableCoherenciaIGI.NomExerciciColumn)
        End Function
        
        Public Sub SetNomExerciciNull()
            Me(Me.tableCoherenciaIGI.NomExerciciColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCentreCostNull() As Boolean
            Return Me.IsNull(Me.tableCoherenciaIGI.CentreCostColumn)
        End Function
        
        Public Sub SetCentreCostNull()
            Me(Me.tableCoherenciaIGI.CentreCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsidNull() As Boolean
            Return Me.IsNull(Me.tableCoherenciaIGI.idColumn)
        End Function
        
        Public Sub SetidNull()
            Me(Me.tableCoherenciaIGI.idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsConcepteNull() As Boolean
            Return Me.IsNull(Me.tableCoherenciaIGI.ConcepteColumn)
        End Function
        
        Public Sub SetConcepteNull()
            Me(Me.tableCoherenciaIGI.ConcepteColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsConciliatNull() As Boolean
            Return Me.IsNull(Me.tableCoherenciaIGI.ConciliatColumn)
        End Function
        
        Public Sub SetConciliatNull()
            Me(Me.tableCoherenciaIGI.ConciliatColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsDescCompteNull() As Boolean
            Return Me.IsNull(Me.tableCoherenciaIGI.DescCompteColumn)
        End Function
        
        Public Sub SetDescCompteNull()
            Me(Me.tableCoherenciaIGI.DescCompteColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsImportNull() As Boolean
            Return Me.IsNull(Me.tableCoherenciaIGI.ImportColumn)
        End Function
        
        Public Sub SetImportNull()
            Me(Me.tableCoherenciaIGI.ImportColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsIdEmpresaNull() As Boolean
            Return Me.IsNull(Me.tableCoherenciaIGI.IdEmpresaColumn)
        End Function
        
        Public Sub SetIdEmpresaNull()
            Me(Me.tableCoherenciaIGI.IdEmpresaColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsContConciNull() As Boolean
            Return Me.IsNull(Me.tableCoherenciaIGI.ContConciColumn)
        End Function
        
        Public Sub SetContConciNull()
            Me(Me.tableCoherenciaIGI.ContConciColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNumAmortitzacioNull() As Boolean
            Return Me.IsNull(Me.tableCoherenciaIGI.NumAmortitzacioColumn)
        End Function
        
        Public Sub SetNumAmortitzacioNull()
            Me(Me.tableCoherenciaIGI.NumAmortitzacioColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsDocumentNull() As Boolean
            Return Me.IsNull(Me.tableCoherenciaIGI.DocumentColumn)
        End Function
        
        Public Sub SetDocumentNull()
            Me(Me.tableCoherenciaIGI.DocumentColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsImportMultiMNull() As Boolean
            Return Me.IsNull(Me.tableCoherenciaIGI.ImportMultiMColumn)
        End Function
        
        Public Sub SetImportMultiMNull()
            Me(Me.tableCoherenciaIGI.ImportMultiMColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsIGIValorNull() As Boolean
            Return Me.IsNull(Me.tableCoherenciaIGI.IGIValorColumn)
        End Function
        
        Public Sub SetIGIValorNull()
            Me(Me.tableCoherenciaIGI.IGIValorColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsBaseImponibleNull() As Boolean
            Return Me.IsNull(Me.tableCoherenciaIGI.BaseImponibleColumn)
        End Function
        
        Public Sub SetBaseImponibleNull()
            Me(Me.tableCoherenciaIGI.BaseImponibleColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsDiferenciaNull() As Boolean
            Return Me.IsNull(Me.tableCoherenciaIGI.DiferenciaColumn)
        End Function
        
        Public Sub SetDiferenciaNull()
            Me(Me.tableCoherenciaIGI.DiferenciaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    Public Delegate Sub CoherenciaIGIRowChangeEventHandler(ByVal sender As Object, ByVal e As CoherenciaIGIRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class CoherenciaIGIRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CoherenciaIGIRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As CoherenciaIGIRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As CoherenciaIGIRow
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class BalancAP10DataTable
        Inherits Global.System.Data.TypedTableBase(Of BalancAP10Row)
        
        Private columnId As Global.System.Data.DataColumn
        
        Private columnGrup1 As Global.System.Data.DataColumn
        
        Private columnGrup2 As Global.System.Data.DataColumn
        
        Private columnGrup3 As Global.System.Data.DataColumn
        
        Private columnGrup4 As Global.System.Data.DataColumn
        
        Private columnGrup5 As Global.System.Data.DataColumn
        
        Private columnIntitulat As Global.System.Data.DataColumn
        
        Private columnComptesPositius As Global.System.Data.DataColumn
        
        Private columnComptesNegatius As Global.System.Data.DataColumn
        
        Private columnAnyCursPositiu As Global.System.Data.DataColumn
        
        Private columnAnyCursNegatiu As Global.System.Data.DataColumn
        
        Private columnAnteriorPositiu As Global.System.Data.DataColumn
        
        Private columnAnteriorNegatiu As Global.System.Data.DataColumn
        
        Private columnNomFitxer As Global.System.Data.DataColumn
        
        Private columnNomExercici As Global.System.Data.DataColumn
        
        Private columnIdEmpresa As Global.System.Data.DataColumn
        
        Private columnXml1 As Global.System.Data.DataColumn
        
        Private columnXml2 As Global.System.Data.DataColumn
        
        Public Event BalancAP10RowChanging As BalancAP10RowChangeEventHandler
        
        Public Event BalancAP10RowChanged As BalancAP10RowChangeEventHandler
        
        Public Event BalancAP10RowDeleting As BalancAP10RowChangeEventHandler
        
        Public Event BalancAP10RowDeleted As BalancAP10RowChangeEventHandler
        
        Public Sub New()
            MyBase.New
            Me.TableName = "BalancAP10"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnId
            End Get
        End Property
        
        Public ReadOnly Property Grup1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup1
            End Get
        End Property
        
        Public ReadOnly Property Grup2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup2
            End Get
        End Property
        
        Public ReadOnly Property Grup3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup3
            End Get
        End Property
        
        Public ReadOnly Property Grup4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup4
            End Get
        End Property
        
        Public ReadOnly Property Grup5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup5
            End Get
        End Property
        
        Public ReadOnly Property IntitulatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIntitulat
            End Get
        End Property
        
        Public ReadOnly Property ComptesPositiusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComptesPositius
            End Get
        End Property
        
        Public ReadOnly Property ComptesNegatiusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComptesNegatius
            End Get
        End Property
        
        Public ReadOnly Property AnyCursPositiuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnyCursPositiu
            End Get
        End Property
        
        Public ReadOnly Property AnyCursNegatiuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnyCursNegatiu
            End Get
        End Property
        
        Public ReadOnly Property AnteriorPositiuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnteriorPositiu
            End Get
        End Property
        
        Public ReadOnly Property AnteriorNegatiuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnteriorNegatiu
            End Get
        End Property
        
        Public ReadOnly Property NomFitxerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomFitxer
            End Get
        End Property
        
        Public ReadOnly Property NomExerciciColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomExercici
            End Get
        End Property
        
        Public ReadOnly Property IdEmpresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdEmpresa
            End Get
        End Property
        
        Public ReadOnly Property Xml1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnXml1
            End Get
        End Property
        
        Public ReadOnly Property Xml2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnXml2
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As BalancAP10Row
            Get
                Return CType(Me.Rows(index),BalancAP10Row)
            End Get
        End Property
        
        Public Overloads Sub AddBalancAP10Row(ByVal row As BalancAP10Row)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddBalancAP10Row(ByVal _Grup1 As String, ByVal _Grup2 As String, ByVal _Grup3 As String, ByVal _Grup4 As String, ByVal _Grup5 As String, ByVal _Intitulat As String, ByVal _ComptesPositius As String, ByVal _ComptesNegatius As String, ByVal _AnyCursPositiu As Double, ByVal _AnyCursNegatiu As Double, ByVal _AnteriorPositiu As Double, ByVal _AnteriorNegatiu As Double, ByVal _NomFitxer As String, ByVal _NomExercici As String, ByVal _IdEmpresa As Long, ByVal _Xml1 As String, ByVal _Xml2 As String) As BalancAP10Row
            Dim rowBalancAP10Row As BalancAP10Row = CType(Me.NewRow,BalancAP10Row)
            Dim columnValuesArray() As Object = New Object() {Nothing, _Grup1, _Grup2, _Grup3, _Grup4, _Grup5, _Intitulat, _ComptesPositius, _ComptesNegatius, _AnyCursPositiu, _AnyCursNegatiu, _AnteriorPositiu, _AnteriorNegatiu, _NomFitxer, _NomExercici, _IdEmpresa, _Xml1, _Xml2}
            rowBalancAP10Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowBalancAP10Row)
            Return rowBalancAP10Row
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BalancAP10DataTable = CType(MyBase.Clone,BalancAP10DataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BalancAP10DataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnId = MyBase.Columns("Id")
            Me.columnGrup1 = MyBase.Columns("Grup1")
            Me.columnGrup2 = MyBase.Columns("Grup2")
            Me.columnGrup3 = MyBase.Columns("Grup3")
            Me.columnGrup4 = MyBase.Columns("Grup4")
            Me.columnGrup5 = MyBase.Columns("Grup5")
            Me.columnIntitulat = MyBase.Columns("Intitulat")
            Me.columnComptesPositius = MyBase.Columns("ComptesPositius")
            Me.columnComptesNegatius = MyBase.Columns("ComptesNegatius")
            Me.columnAnyCursPositiu = MyBase.Columns("AnyCursPositiu")
            Me.columnAnyCursNegatiu = MyBase.Columns("AnyCursNegatiu")
            Me.columnAnteriorPositiu = MyBase.Columns("AnteriorPositiu")
            Me.columnAnteriorNegatiu = MyBase.Columns("AnteriorNegatiu")
            Me.columnNomFitxer = MyBase.Columns("NomFitxer")
            Me.columnNomExercici = MyBase.Columns("NomExercici")
            Me.columnIdEmpresa = MyBase.Columns("IdEmpresa")
            Me.columnXml1 = MyBase.Columns("Xml1")
            Me.columnXml2 = MyBase.Columns("Xml2")
        End Sub
        
        Private Sub InitClass()
            Me.columnId = New Global.System.Data.DataColumn("Id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId)
            Me.columnGrup1 = New Global.System.Data.DataColumn("Grup1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrup1)
            Me.columnGrup2 = New Global.System.Data.DataColumn("Grup2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrup2)
            Me.columnGrup3 = New Global.System.Data.DataColumn("Grup3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrup3)
            Me.columnGrup4 = New Global.System.Data.DataColumn("Grup4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrup4)
            Me.columnGrup5 = New Global.System.Data.DataColumn("Grup5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrup5)
            Me.columnIntitulat = New Global.System.Data.DataColumn("Intitulat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIntitulat)
            Me.columnComptesPositius = New Global.System.Data.DataColumn("ComptesPositius", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComptesPositius)
            Me.columnComptesNegatius = New Global.System.Data.DataColumn("ComptesNegatius", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComptesNegatius)
            Me.columnAnyCursPositiu = New Global.System.Data.DataColumn("AnyCursPositiu", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnyCursPositiu)
            Me.columnAnyCursNegatiu = New Global.System.Data.DataColumn("AnyCursNegatiu", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnyCursNegatiu)
            Me.columnAnteriorPositiu = New Global.System.Data.DataColumn("AnteriorPositiu", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnteriorPositiu)
            Me.columnAnteriorNegatiu = New Global.System.Data.DataColumn("AnteriorNegatiu", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnteriorNegatiu)
            Me.columnNomFitxer = New Global.System.Data.DataColumn("NomFitxer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomFitxer)
            Me.columnNomExercici = New Global.System.Data.DataColumn("NomExercici", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomExercici)
            Me.columnIdEmpresa = New Global.System.Data.DataColumn("IdEmpresa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdEmpresa)
            Me.columnXml1 = New Global.System.Data.DataColumn("Xml1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXml1)
            Me.columnXml2 = New Global.System.Data.DataColumn("Xml2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXml2)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnId}, true))
            Me.columnId.AutoIncrement = true
            Me.columnId.AutoIncrementSeed = -1
            Me.columnId.AutoIncrementStep = -1
            Me.columnId.AllowDBNull = false
            Me.columnId.Unique = true
            Me.columnGrup1.MaxLength = 9
            Me.columnGrup2.MaxLength = 9
            Me.columnGrup3.MaxLength = 9
            Me.columnGrup4.MaxLength = 9
            Me.columnGrup5.MaxLength = 9
            Me.columnIntitulat.MaxLength = 76
            Me.columnComptesPositius.MaxLength = 256
            Me.columnComptesNegatius.MaxLength = 256
            Me.columnNomFitxer.MaxLength = 46
            Me.columnNomExercici.MaxLength = 46
            Me.columnXml1.MaxLength = 60
            Me.columnXml2.MaxLength = 60
        End Sub
        
        Public Function NewBalancAP10Row() As BalancAP10Row
            Return CType(Me.NewRow,BalancAP10Row)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BalancAP10Row(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BalancAP10Row)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.BalancAP10RowChangedEvent) Is Nothing) Then
                RaiseEvent BalancAP10RowChanged(Me, New BalancAP10RowChangeEvent(CType(e.Row,BalancAP10Row), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.BalancAP10RowChangingEvent) Is Nothing) Then
                RaiseEvent BalancAP10RowChanging(Me, New BalancAP10RowChangeEvent(CType(e.Row,BalancAP10Row), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.BalancAP10RowDeletedEvent) Is Nothing) Then
                RaiseEvent BalancAP10RowDeleted(Me, New BalancAP10RowChangeEvent(CType(e.Row,BalancAP10Row), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.BalancAP10RowDeletingEvent) Is Nothing) Then
                RaiseEvent BalancAP10RowDeleting(Me, New BalancAP10RowChangeEvent(CType(e.Row,BalancAP10Row), e.Action))
            End If
        End Sub
        
        Public Sub RemoveBalancAP10Row(ByVal row As BalancAP10Row)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class BalancAP10Row
        Inherits Global.System.Data.DataRow
        
        Private tableBalancAP10 As BalancAP10DataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBalancAP10 = CType(Me.Table,BalancAP10DataTable)
        End Sub
        
        Public Property Id() As Long
            Get
                Return CType(Me(Me.tableBalancAP10.IdColumn),Long)
            End Get
            Set
                Me(Me.tableBalancAP10.IdColumn) = value
            End Set
        End Property
        
        Public Property Grup1() As String
            Get
                Return CType(Me(Me.tableBalancAP10.Grup1Column),String)
            End Get
            Set
                Me(Me.tableBalancAP10.Grup1Column) = value
            End Set
        End Property
        
        Public Property Grup2() As String
            Get
                Return CType(Me(Me.tableBalancAP10.Grup2Column),String)
            End Get
            Set
                Me(Me.tableBalancAP10.Grup2Column) = value
            End Set
        End Property
        
        Public Property Grup3() As String
            Get
                Return CType(Me(Me.tableBalancAP10.Grup3Column),String)
            End Get
            Set
                Me(Me.tableBalancAP10.Grup3Column) = value
            End Set
        End Property
        
        Public Property Grup4() As String
            Get
                Return CType(Me(Me.tableBalancAP10.Grup4Column),String)
            End Get
            Set
                Me(Me.tableBalancAP10.Grup4Column) = value
            End Set
        End Property
        
        Public Property Grup5() As String
            Get
                Return CType(Me(Me.tableBalancAP10.Grup5Column),String)
            End Get
            Set
                Me(Me.tableBalancAP10.Grup5Column) = value
            End Set
        End Property
        
        Public Property Intitulat() As String
            Get
                Return CType(Me(Me.tableBalancAP10.IntitulatColumn),String)
            End Get
            Set
                Me(Me.tableBalancAP10.IntitulatColumn) = value
            End Set
        End Property
        
        Public Property ComptesPositius() As String
            Get
                Return CType(Me(Me.tableBalancAP10.ComptesPositiusColumn),String)
            End Get
            Set
                Me(Me.tableBalancAP10.ComptesPositiusColumn) = value
            End Set
        End Property
        
        Public Property ComptesNegatius() As String
            Get
                Return CType(Me(Me.tableBalancAP10.ComptesNegatiusColumn),String)
            End Get
            Set
                Me(Me.tableBalancAP10.ComptesNegatiusColumn) = value
            End Set
        End Property
        
        Public Property AnyCursPositiu() As Double
            Get
                Return CType(Me(Me.tableBalancAP10.AnyCursPositiuColumn),Double)
            End Get
            Set
                Me(Me.tableBalancAP10.AnyCursPositiuColumn) = value
            End Set
        End Property
        
        Public Property AnyCursNegatiu() As Double
            Get
                Return CType(Me(Me.tableBalancAP10.AnyCursNegatiuColumn),Double)
            End Get
            Set
                Me(Me.tableBalancAP10.AnyCursNegatiuColumn) = value
            End Set
        End Property
        
        Public Property AnteriorPositiu() As Double
            Get
                Return CType(Me(Me.tableBalancAP10.AnteriorPositiuColumn),Double)
            End Get
            Set
                Me(Me.tableBalancAP10.AnteriorPositiuColumn) = value
            End Set
        End Property
        
        Public Property AnteriorNegatiu() As Double
            Get
                Return CType(Me(Me.tableBalancAP10.AnteriorNegatiuColumn),Double)
            End Get
            Set
                Me(Me.tableBalancAP10.AnteriorNegatiuColumn) = value
            End Set
        End Property
        
        Public Property NomFitxer() As String
            Get
                Return CType(Me(Me.tableBalancAP10.NomFitxerColumn),String)
            End Get
            Set
                Me(Me.tableBalancAP10.NomFitxerColumn) = value
            End Set
        End Property
        
        Public Property NomExercici() As String
            Get
                Return CType(Me(Me.tableBalancAP10.NomExerciciColumn),String)
            End Get
            Set
                Me(Me.tableBalancAP10.NomExerciciColumn) = value
            End Set
        End Property
        
        Public Property IdEmpresa() As Long
            Get
                Return CType(Me(Me.tableBalancAP10.IdEmpresaColumn),Long)
            End Get
            Set
                Me(Me.tableBalancAP10.IdEmpresaColumn) = value
            End Set
        End Property
        
        Public Property Xml1() As String
            Get
                Return CType(Me(Me.tableBalancAP10.Xml1Column),String)
            End Get
            Set
                Me(Me.tableBalancAP10.Xml1Column) = value
            End Set
        End Property
        
        Public Property Xml2() As String
            Get
                Return CType(Me(Me.tableBalancAP10.Xml2Column),String)
            End Get
            Set
                Me(Me.tableBalancAP10.Xml2Column) = value
            End Set
        End Property
        
        Public Function IsGrup1Null() As Boolean
            Return Me.IsNull(Me.tableBalancAP10.Grup1Column)
        End Function
        
        Public Sub SetGrup1Null()
            Me(Me.tableBalancAP10.Grup1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsGrup2Null() As Boolean
            Return Me.IsNull(Me.tableBalancAP10.Grup2Column)
        End Function
        
        Public Sub SetGrup2Null()
            Me(Me.tableBalancAP10.Grup2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsGrup3Null() As Boolean
            Return Me.IsNull(Me.tableBalancAP10.Grup3Column)
        End Function
        
        Public Sub SetGrup3Null()
            Me(Me.tableBalancAP10.Grup3Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsGrup4Null() As Boolean
            Return Me.IsNull(Me.tableBalancAP10.Grup4Column)
        End Function
        
        Public Sub SetGrup4Null()
            Me(Me.tableBalancAP10.Grup4Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsGrup5Null() As Boolean
            Return Me.IsNull(Me.tableBalancAP10.Grup5Column)
        End Function
        
        Public Sub SetGrup5Null()
            Me(Me.tableBalancAP10.Grup5Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsIntitulatNull() As Boolean
            Return Me.IsNull(Me.tableBalancAP10.IntitulatColumn)
        End Function
        
        Public Sub SetIntitulatNull()
            Me(Me.tableBalancAP10.IntitulatColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsComptesPositiusNull() As Boolean
            Return Me.IsNull(Me.tableBalancAP10.ComptesPositiusColumn)
        End Function
        
        Public Sub SetComptesPositiusNull()
            Me(Me.tableBalancAP10.ComptesPositiusColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsComptesNegatiusNull() As Boolean
            Return Me.IsNull(Me.tableBalancAP10.ComptesNegatiusColumn)
        End Function
        
        Public Sub SetComptesNegatiusNull()
            Me(Me.tableBalancAP10.ComptesNegatiusColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsAnyCursPositiuNull() As Boolean
            Return Me.IsNull(Me.tableBalancAP10.AnyCursPositiuColumn)
        End Function
        
        Public Sub SetAnyCursPositiuNull()
            Me(Me.tableBalancAP10.AnyCursPositiuColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsAnyCursNegatiuNull() As Boolean
            Return Me.IsNull(Me.tableBalancAP10.AnyCursNegatiuColumn)
        End Function
        
        Public Sub SetAnyCursNegatiuNull()
            Me(Me.tableBalancAP10.AnyCursNegatiuColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsAnteriorPositiuNull() As Boolean
            Return Me.IsNull(Me.tableBalancAP10.AnteriorPositiuColumn)
        End Function
        
        Public Sub SetAnteriorPositiuNull()
            Me(Me.tableBalancAP10.AnteriorPositiuColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsAnteriorNegatiuNull() As Boolean
            Return Me.IsNull(Me.tableBalancAP10.AnteriorNegatiuColumn)
        End Function
        
        Public Sub SetAnteriorNegatiuNull()
            Me(Me.tableBalancAP10.AnteriorNegatiuColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNomFitxerNull() As Boolean
            Return Me.IsNull(Me.tableBalancAP10.NomFitxerColumn)
        End Function
        
        Public Sub SetNomFitxerNull()
            Me(Me.tableBalancAP10.NomFitxerColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNomExerciciNull() As Boolean
            Return Me.IsNull(Me.tableBalancAP10.NomExerciciColumn)
        End Function
        
        Public Sub SetNomExerciciNull()
            Me(Me.tableBalancAP10.NomExerciciColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsIdEmpresaNull() As Boolean
            Return Me.IsNull(Me.tableBalancAP10.IdEmpresaColumn)
        End Function
        
        Public Sub SetIdEmpresaNull()
            Me(Me.tableBalancAP10.IdEmpresaColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsXml1Null() As Boolean
            Return Me.IsNull(Me.tableBalancAP10.Xml1Column)
        End Function
        
        Public Sub SetXml1Null()
            Me(Me.tableBalancAP10.Xml1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsXml2Null() As Boolean
            Return Me.IsNull(Me.tableBalancAP10.Xml2Column)
        End Function
        
        Public Sub SetXml2Null()
            Me(Me.tableBalancAP10.Xml2Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    Public Delegate Sub BalancAP10RowChangeEventHandler(ByVal sender As Object, ByVal e As BalancAP10RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class BalancAP10RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As BalancAP10Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As BalancAP10Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As BalancAP10Row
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class Balanc805a2DataTable
        Inherits Global.System.Data.TypedTableBase(Of Balanc805a2Row)
        
        Private columnId As Global.System.Data.DataColumn
        
        Private columnGrup1 As Global.System.Data.DataColumn
        
        Private columnGrup2 As Global.System.Data.DataColumn
        
        Private columnGrup3 As Global.System.Data.DataColumn
        
        Private columnGrup4 As Global.System.Data.DataColumn
        
        Private columnGrup5 As Global.System.Data.DataColumn
        
        Private columnIntitulat As Global.System.Data.DataColumn
        
        Private columnComptesPositius As Global.System.Data.DataColumn
        
        Private columnComptesNegatius As Global.System.Data.DataColumn
        
        Private columnAnyCursPositiu As Global.System.Data.DataColumn
        
        Private columnAnyCursNegatiu As Global.System.Data.DataColumn
        
        Private columnAnteriorPositiu As Global.System.Data.DataColumn
        
        Private columnAnteriorNegatiu As Global.System.Data.DataColumn
        
        Private columnNomFitxer As Global.System.Data.DataColumn
        
        Private columnNomExercici As Global.System.Data.DataColumn
        
        Private columnIdEmpresa As Global.System.Data.DataColumn
        
        Private columnXml1 As Global.System.Data.DataColumn
        
        Private columnXml2 As Global.System.Data.DataColumn
        
        Public Event Balanc805a2RowChanging As Balanc805a2RowChangeEventHandler
        
        Public Event Balanc805a2RowChanged As Balanc805a2RowChangeEventHandler
        
        Public Event Balanc805a2RowDeleting As Balanc805a2RowChangeEventHandler
        
        Public Event Balanc805a2RowDeleted As Balanc805a2RowChangeEventHandler
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Balanc805a2"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnId
            End Get
        End Property
        
        Public ReadOnly Property Grup1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup1
            End Get
        End Property
        
        Public ReadOnly Property Grup2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup2
            End Get
        End Property
        
        Public ReadOnly Property Grup3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup3
            End Get
        End Property
        
        Public ReadOnly Property Grup4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup4
            End Get
        End Property
        
        Public ReadOnly Property Grup5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup5
            End Get
        End Property
        
        Public ReadOnly Property IntitulatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIntitulat
            End Get
        End Property
        
        Public ReadOnly Property ComptesPositiusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComptesPositius
            End Get
        End Property
        
        Public ReadOnly Property ComptesNegatiusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComptesNegatius
            End Get
        End Property
        
        Public ReadOnly Property AnyCursPositiuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnyCursPositiu
            End Get
        End Property
        
        Public ReadOnly Property AnyCursNegatiuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnyCursNegatiu
            End Get
        End Property
        
        Public ReadOnly Property AnteriorPositiuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnteriorPositiu
            End Get
        End Property
        
        Public ReadOnly Property AnteriorNegatiuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnteriorNegatiu
            End Get
        End Property
        
        Public ReadOnly Property NomFitxerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomFitxer
            End Get
        End Property
        
        Public ReadOnly Property NomExerciciColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomExercici
            End Get
        End Property
        
        Public ReadOnly Property IdEmpresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdEmpresa
            End Get
        End Property
        
        Public ReadOnly Property Xml1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnXml1
            End Get
        End Property
        
        Public ReadOnly Property Xml2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnXml2
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As Balanc805a2Row
            Get
                Return CType(Me.Rows(index),Balanc805a2Row)
            End Get
        End Property
        
        Public Overloads Sub AddBalanc805a2Row(ByVal row As Balanc805a2Row)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddBalanc805a2Row(ByVal _Grup1 As String, ByVal _Grup2 As String, ByVal _Grup3 As String, ByVal _Grup4 As String, ByVal _Grup5 As String, ByVal _Intitulat As String, ByVal _ComptesPositius As String, ByVal _ComptesNegatius As String, ByVal _AnyCursPositiu As Double, ByVal _AnyCursNegatiu As Double, ByVal _AnteriorPositiu As Double, ByVal _AnteriorNegatiu As Double, ByVal _NomFitxer As String, ByVal _NomExercici As String, ByVal _IdEmpresa As Long, ByVal _Xml1 As String, ByVal _Xml2 As String) As Balanc805a2Row
            Dim rowBalanc805a2Row As Balanc805a2Row = CType(Me.NewRow,Balanc805a2Row)
            Dim columnValuesArray() As Object = New Object() {Nothing, _Grup1, _Grup2, _Grup3, _Grup4, _Grup5, _Intitulat, _ComptesPositius, _ComptesNegatius, _AnyCursPositiu, _AnyCursNegatiu, _AnteriorPositiu, _AnteriorNegatiu, _NomFitxer, _NomExercici, _IdEmpresa, _Xml1, _Xml2}
            rowBalanc805a2Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowBalanc805a2Row)
            Return rowBalanc805a2Row
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Balanc805a2DataTable = CType(MyBase.Clone,Balanc805a2DataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Balanc805a2DataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnId = MyBase.Columns("Id")
            Me.columnGrup1 = MyBase.Columns("Grup1")
            Me.columnGrup2 = MyBase.Columns("Grup2")
            Me.columnGrup3 = MyBase.Columns("Grup3")
            Me.columnGrup4 = MyBase.Columns("Grup4")
            Me.columnGrup5 = MyBase.Columns("Grup5")
            Me.columnIntitulat = MyBase.Columns("Intitulat")
            Me.columnComptesPositius = MyBase.Columns("ComptesPositius")
            Me.columnComptesNegatius = MyBase.Columns("ComptesNegatius")
            Me.columnAnyCursPositiu = MyBase.Columns("AnyCursPositiu")
            Me.columnAnyCursNegatiu = MyBase.Columns("AnyCursNegatiu")
            Me.columnAnteriorPositiu = MyBase.Columns("AnteriorPositiu")
            Me.columnAnteriorNegatiu = MyBase.Columns("AnteriorNegatiu")
            Me.columnNomFitxer = MyBase.Columns("NomFitxer")
            Me.columnNomExercici = MyBase.Columns("NomExercici")
            Me.columnIdEmpresa = MyBase.Columns("IdEmpresa")
            Me.columnXml1 = MyBase.Columns("Xml1")
            Me.columnXml2 = MyBase.Columns("Xml2")
        End Sub
        
        Private Sub InitClass()
            Me.columnId = New Global.System.Data.DataColumn("Id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId)
            Me.columnGrup1 = New Global.System.Data.DataColumn("Grup1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrup1)
            Me.columnGrup2 = New Global.System.Data.DataColumn("Grup2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrup2)
            Me.columnGrup3 = New Global.System.Data.DataColumn("Grup3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrup3)
            Me.columnGrup4 = New Global.System.Data.DataColumn("Grup4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrup4)
            Me.columnGrup5 = New Global.System.Data.DataColumn("Grup5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrup5)
            Me.columnIntitulat = New Global.System.Data.DataColumn("Intitulat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIntitulat)
            Me.columnComptesPositius = New Global.System.Data.DataColumn("ComptesPositius", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComptesPositius)
            Me.columnComptesNegatius = New Global.System.Data.DataColumn("ComptesNegatius", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComptesNegatius)
            Me.columnAnyCursPositiu = New Global.System.Data.DataColumn("AnyCursPositiu", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnyCursPositiu)
            Me.columnAnyCursNegatiu = New Global.System.Data.DataColumn("AnyCursNegatiu", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnyCursNegatiu)
            Me.columnAnteriorPositiu = New Global.System.Data.DataColumn("AnteriorPositiu", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnteriorPositiu)
            Me.columnAnteriorNegatiu = New Global.System.Data.DataColumn("AnteriorNegatiu", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnteriorNegatiu)
            Me.columnNomFitxer = New Global.System.Data.DataColumn("NomFitxer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomFitxer)
            Me.columnNomExercici = New Global.System.Data.DataColumn("NomExercici", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomExercici)
            Me.columnIdEmpresa = New Global.System.Data.DataColumn("IdEmpresa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdEmpresa)
            Me.columnXml1 = New Global.System.Data.DataColumn("Xml1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXml1)
            Me.columnXml2 = New Global.System.Data.DataColumn("Xml2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXml2)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnId}, true))
            Me.columnId.AutoIncrement = true
            Me.columnId.AutoIncrementSeed = -1
            Me.columnId.AutoIncrementStep = -1
            Me.columnId.AllowDBNull = false
            Me.columnId.Unique = true
            Me.columnGrup1.MaxLength = 9
            Me.columnGrup2.MaxLength = 9
            Me.columnGrup3.MaxLength = 9
            Me.columnGrup4.MaxLength = 9
            Me.columnGrup5.MaxLength = 9
            Me.columnIntitulat.MaxLength = 76
            Me.columnComptesPositius.MaxLength = 256
            Me.columnComptesNegatius.MaxLength = 256
            Me.columnNomFitxer.MaxLength = 46
            Me.columnNomExercici.MaxLength = 46
            Me.columnXml1.MaxLength = 60
            Me.columnXml2.MaxLength = 60
        End Sub
        
        Public Function NewBalanc805a2Row() As Balanc805a2Row
            Return CType(Me.NewRow,Balanc805a2Row)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Balanc805a2Row(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Balanc805a2Row)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Balanc805a2RowChangedEvent) Is Nothing) Then
                RaiseEvent Balanc805a2RowChanged(Me, New Balanc805a2RowChangeEvent(CType(e.Row,Balanc805a2Row), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Balanc805a2RowChangingEvent) Is Nothing) Then
                RaiseEvent Balanc805a2RowChanging(Me, New Balanc805a2RowChangeEvent(CType(e.Row,Balanc805a2Row), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Balanc805a2RowDeletedEvent) Is Nothing) Then
                RaiseEvent Balanc805a2RowDeleted(Me, New Balanc805a2RowChangeEvent(CType(e.Row,Balanc805a2Row), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Balanc805a2RowDeletingEvent) Is Nothing) Then
                RaiseEvent Balanc805a2RowDeleting(Me, New Balanc805a2RowChangeEvent(CType(e.Row,Balanc805a2Row), e.Action))
            End If
        End Sub
        
        Public Sub RemoveBalanc805a2Row(ByVal row As Balanc805a2Row)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Balanc805a2Row
        Inherits Global.System.Data.DataRow
        
        Private tableBalanc805a2 As Balanc805a2DataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBalanc805a2 = CType(Me.Table,Balanc805a2DataTable)
        End Sub
        
        Public Property Id() As Long
            Get
                Return CType(Me(Me.tableBalanc805a2.IdColumn),Long)
            End Get
            Set
                Me(Me.tableBalanc805a2.IdColumn) = value
            End Set
        End Property
        
        Public Property Grup1() As String
            Get
                Return CType(Me(Me.tableBalanc805a2.Grup1Column),String)
            End Get
            Set
                Me(Me.tableBalanc805a2.Grup1Column) = value
            End Set
        End Property
        
        Public Property Grup2() As String
            Get
                Return CType(Me(Me.tableBalanc805a2.Grup2Column),String)
            End Get
            Set
                Me(Me.tableBalanc805a2.Grup2Column) = value
            End Set
        End Property
        
        Public Property Grup3() As String
            Get
                Return CType(Me(Me.tableBalanc805a2.Grup3Column),String)
            End Get
            Set
                Me(Me.tableBalanc805a2.Grup3Column) = value
            End Set
        End Property
        
        Public Property Grup4() As String
            Get
                Return CType(Me(Me.tableBalanc805a2.Grup4Column),String)
            End Get
            Set
                Me(Me.tableBalanc805a2.Grup4Column) = value
            End Set
        End Property
        
        Public Property Grup5() As String
            Get
                Return CType(Me(Me.tableBalanc805a2.Grup5Column),String)
            End Get
            Set
                Me(Me.tableBalanc805a2.Grup5Column) = value
            End Set
        End Property
        
        Public Property Intitulat() As String
            Get
                Return CType(Me(Me.tableBalanc805a2.IntitulatColumn),String)
            End Get
            Set
                Me(Me.tableBalanc805a2.IntitulatColumn) = value
            End Set
        End Property
        
        Public Property ComptesPositius() As String
            Get
                Return CType(Me(Me.tableBalanc805a2.ComptesPositiusColumn),String)
            End Get
            Set
                Me(Me.tableBalanc805a2.ComptesPositiusColumn) = value
            End Set
        End Property
        
        Public Property ComptesNegatius() As String
            Get
                Return CType(Me(Me.tableBalanc805a2.ComptesNegatiusColumn),String)
            End Get
            Set
                Me(Me.tableBalanc805a2.ComptesNegatiusColumn) = value
            End Set
        End Property
        
        Public Property AnyCursPositiu() As Double
            Get
                Return CType(Me(Me.tableBalanc805a2.AnyCursPositiuColumn),Double)
            End Get
            Set
                Me(Me.tableBalanc805a2.AnyCursPositiuColumn) = value
            End Set
        End Property
        
        Public Property AnyCursNegatiu() As Double
            Get
                Return CType(Me(Me.tableBalanc805a2.AnyCursNegatiuColumn),Double)
            End Get
            Set
                Me(Me.tableBalanc805a2.AnyCursNegatiuColumn) = value
            End Set
        End Property
        
        Public Property AnteriorPositiu() As Double
            Get
                Return CType(Me(Me.tableBalanc805a2.AnteriorPositiuColumn),Double)
            End Get
            Set
                Me(Me.tableBalanc805a2.AnteriorPositiuColumn) = value
            End Set
        End Property
        
        Public Property AnteriorNegatiu() As Double
            Get
                Return CType(Me(Me.tableBalanc805a2.AnteriorNegatiuColumn),Double)
            End Get
            Set
                Me(Me.tableBalanc805a2.AnteriorNegatiuColumn) = value
            End Set
        End Property
        
        Public Property NomFitxer() As String
            Get
                Return CType(Me(Me.tableBalanc805a2.NomFitxerColumn),String)
            End Get
            Set
                Me(Me.tableBalanc805a2.NomFitxerColumn) = value
            End Set
        End Property
        
        Public Property NomExercici() As String
            Get
                Return CType(Me(Me.tableBalanc805a2.NomExerciciColumn),String)
            End Get
            Set
                Me(Me.tableBalanc805a2.NomExerciciColumn) = value
            End Set
        End Property
        
        Public Property IdEmpresa() As Long
            Get
                Return CType(Me(Me.tableBalanc805a2.IdEmpresaColumn),Long)
            End Get
            Set
                Me(Me.tableBalanc805a2.IdEmpresaColumn) = value
            End Set
        End Property
        
        Public Property Xml1() As String
            Get
                Return CType(Me(Me.tableBalanc805a2.Xml1Column),String)
            End Get
            Set
                Me(Me.tableBalanc805a2.Xml1Column) = value
            End Set
        End Property
        
        Public Property Xml2() As String
            Get
                Return CType(Me(Me.tableBalanc805a2.Xml2Column),String)
            End Get
            Set
                Me(Me.tableBalanc805a2.Xml2Column) = value
            End Set
        End Property
        
        Public Function IsGrup1Null() As Boolean
            Return Me.IsNull(Me.tableBalanc805a2.Grup1Column)
        End Function
        
        Public Sub SetGrup1Null()
            Me(Me.tableBalanc805a2.Grup1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsGrup2Null() As Boolean
            Return Me.IsNull(Me.tableBalanc805a2.Grup2Column)
        End Function
        
        Public Sub SetGrup2Null()
            Me(Me.tableBalanc805a2.Grup2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsGrup3Null() As Boolean
            Return Me.IsNull(Me.tableBalanc805a2.Grup3Column)
        End Function
        
        Public Sub SetGrup3Null()
            Me(Me.tableBalanc805a2.Grup3Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsGrup4Null() As Boolean
            Return Me.IsNull(Me.tableBalanc805a2.Grup4Column)
        End Function
        
        Public Sub SetGrup4Null()
            Me(Me.tableBalanc805a2.Grup4Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsGrup5Null() As Boolean
            Return Me.IsNull(Me.tableBalanc805a2.Grup5Column)
        End Function
        
        Public Sub SetGrup5Null()
            Me(Me.tableBalanc805a2.Grup5Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsIntitulatNull() As Boolean
            Return Me.IsNull(Me.tableBalanc805a2.IntitulatColumn)
        End Function
        
        Public Sub SetIntitulatNull()
            Me(Me.tableBalanc805a2.IntitulatColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsComptesPositiusNull() As Boolean
            Return Me.IsNull(Me.tableBalanc805a2.ComptesPositiusColumn)
        End Function
        
        Public Sub SetComptesPositiusNull()
            Me(Me.tableBalanc805a2.ComptesPositiusColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsComptesNegatiusNull() As Boolean
            Return Me.IsNull(Me.tableBalanc805a2.ComptesNegatiusColumn)
        End Function
        
        Public Sub SetComptesNegatiusNull()
            Me(Me.tableBalanc805a2.ComptesNegatiusColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsAnyCursPositiuNull() As Boolean
            Return Me.IsNull(Me.tableBalanc805a2.AnyCursPositiuColumn)
        End Function
        
        Public Sub SetAnyCursPositiuNull()
            Me(Me.tableBalanc805a2.AnyCursPositiuColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsAnyCursNegatiuNull() As Boolean
            Return Me.IsNull(Me.tableBalanc805a2.AnyCursNegatiuColumn)
        End Function
        
        Public Sub SetAnyCursNegatiuNull()
            Me(Me.tableBalanc805a2.AnyCursNegatiuColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsAnteriorPositiuNull() As Boolean
            Return Me.IsNull(Me.tableBalanc805a2.AnteriorPositiuColumn)
        End Function
        
        Public Sub SetAnteriorPositiuNull()
            Me(Me.tableBalanc805a2.AnteriorPositiuColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsAnteriorNegatiuNull() As Boolean
            Return Me.IsNull(Me.tableBalanc805a2.AnteriorNegatiuColumn)
        End Function
        
        Public Sub SetAnteriorNegatiuNull()
            Me(Me.tableBalanc805a2.AnteriorNegatiuColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNomFitxerNull() As Boolean
            Return Me.IsNull(Me.tableBalanc805a2.NomFitxerColumn)
        End Function
        
        Public Sub SetNomFitxerNull()
            Me(Me.tableBalanc805a2.NomFitxerColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNomExerciciNull() As Boolean
            Return Me.IsNull(Me.tableBalanc805a2.NomExerciciColumn)
        End Function
        
        Public Sub SetNomExerciciNull()
            Me(Me.tableBalanc805a2.NomExerciciColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsIdEmpresaNull() As Boolean
            Return Me.IsNull(Me.tableBalanc805a2.IdEmpresaColumn)
        End Function
        
        Public Sub SetIdEmpresaNull()
            Me(Me.tableBalanc805a2.IdEmpresaColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsXml1Null() As Boolean
            Return Me.IsNull(Me.tableBalanc805a2.Xml1Column)
        End Function
        
        Public Sub SetXml1Null()
            Me(Me.tableBalanc805a2.Xml1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsXml2Null() As Boolean
            Return Me.IsNull(Me.tableBalanc805a2.Xml2Column)
        End Function
        
        Public Sub SetXml2Null()
            Me(Me.tableBalanc805a2.Xml2Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    Public Delegate Sub Balanc805a2RowChangeEventHandler(ByVal sender As Object, ByVal e As Balanc805a2RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class Balanc805a2RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Balanc805a2Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As Balanc805a2Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As Balanc805a2Row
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class Balanc805a4DataTable
        Inherits Global.System.Data.TypedTableBase(Of Balanc805a4Row)
        
        Private columnId As Global.System.Data.DataColumn
        
        Private columnGrup1 As Global.System.Data.DataColumn
        
        Private columnGrup2 As Global.System.Data.DataColumn
        
        Private columnGrup3 As Global.System.Data.DataColumn
        
        Private columnGrup4 As Global.System.Data.DataColumn
        
        Private columnGrup5 As Global.System.Data.DataColumn
        
        Private columnIntitulat As Global.System.Data.DataColumn
        
        Private columnComptesPositius As Global.System.Data.DataColumn
        
        Private columnComptesNegatius As Global.System.Data.DataColumn
        
        Private columnAnyCursPositiu As Global.System.Data.DataColumn
        
        Private columnAnyCursNegatiu As Global.System.Data.DataColumn
        
        Private columnAnteriorPositiu As Global.System.Data.DataColumn
        
        Private columnAnteriorNegatiu As Global.System.Data.DataColumn
        
        Private columnNomFitxer As Global.System.Data.DataColumn
        
        Private columnNomExercici As Global.System.Data.DataColumn
        
        Private columnIdEmpresa As Global.System.Data.DataColumn
        
        Private columnXml1 As Global.System.Data.DataColumn
        
        Private columnXml2 As Global.System.Data.DataColumn
        
        Public Event Balanc805a4RowChanging As Balanc805a4RowChangeEventHandler
        
        Public Event Balanc805a4RowChanged As Balanc805a4RowChangeEventHandler
        
        Public Event Balanc805a4RowDeleting As Balanc805a4RowChangeEventHandler
        
        Public Event Balanc805a4RowDeleted As Balanc805a4RowChangeEventHandler
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Balanc805a4"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnId
            End Get
        End Property
        
        Public ReadOnly Property Grup1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup1
            End Get
        End Property
        
        Public ReadOnly Property Grup2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup2
            End Get
        End Property
        
        Public ReadOnly Property Grup3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup3
            End Get
        End Property
        
        Public ReadOnly Property Grup4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup4
            End Get
        End Property
        
        Public ReadOnly Property Grup5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup5
            End Get
        End Property
        
        Public ReadOnly Property IntitulatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIntitulat
            End Get
        End Property
        
        Public ReadOnly Property ComptesPositiusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComptesPositius
            End Get
        End Property
        
        Public ReadOnly Property ComptesNegatiusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComptesNegatius
            End Get
        End Property
        
        Public ReadOnly Property AnyCursPositiuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnyCursPositiu
            End Get
        End Property
        
        Public ReadOnly Property AnyCursNegatiuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnyCursNegatiu
            End Get
        End Property
        
        Public ReadOnly Property AnteriorPositiuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnteriorPositiu
            End Get
        End Property
        
        Public ReadOnly Property AnteriorNegatiuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnteriorNegatiu
            End Get
        End Property
        
        Public ReadOnly Property NomFitxerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomFitxer
            End Get
        End Property
        
        Public ReadOnly Property NomExerciciColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomExercici
            End Get
        End Property
        
        Public ReadOnly Property IdEmpresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdEmpresa
            End Get
        End Property
        
        Public ReadOnly Property Xml1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnXml1
            End Get
        End Property
        
        Public ReadOnly Property Xml2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnXml2
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As Balanc805a4Row
            Get
                Return CType(Me.Rows(index),Balanc805a4Row)
            End Get
        End Property
        
        Public Overloads Sub AddBalanc805a4Row(ByVal row As Balanc805a4Row)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddBalanc805a4Row(ByVal _Grup1 As String, ByVal _Grup2 As String, ByVal _Grup3 As String, ByVal _Grup4 As String, ByVal _Grup5 As String, ByVal _Intitulat As String, ByVal _ComptesPositius As String, ByVal _ComptesNegatius As String, ByVal _AnyCursPositiu As Double, ByVal _AnyCursNegatiu As Double, ByVal _AnteriorPositiu As Double, ByVal _AnteriorNegatiu As Double, ByVal _NomFitxer As String, ByVal _NomExercici As String, ByVal _IdEmpresa As Long, ByVal _Xml1 As String, ByVal _Xml2 As String) As Balanc805a4Row
            Dim rowBalanc805a4Row As Balanc805a4Row = CType(Me.NewRow,Balanc805a4Row)
            Dim columnValuesArray() As Object = New Object() {Nothing, _Grup1, _Grup2, _Grup3, _Grup4, _Grup5, _Intitulat, _ComptesPositius, _ComptesNegatius, _AnyCursPositiu, _AnyCursNegatiu, _AnteriorPositiu, _AnteriorNegatiu, _NomFitxer, _NomExercici, _IdEmpresa, _Xml1, _Xml2}
            rowBalanc805a4Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowBalanc805a4Row)
            Return rowBalanc805a4Row
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Balanc805a4DataTable = CType(MyBase.Clone,Balanc805a4DataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Balanc805a4DataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnId = MyBase.Columns("Id")
            Me.columnGrup1 = MyBase.Columns("Grup1")
            Me.columnGrup2 = MyBase.Columns("Grup2")
            Me.columnGrup3 = MyBase.Columns("Grup3")
            Me.columnGrup4 = MyBase.Columns("Grup4")
            Me.columnGrup5 = MyBase.Columns("Grup5")
            Me.columnIntitulat = MyBase.Columns("Intitulat")
            Me.columnComptesPositius = MyBase.Columns("ComptesPositius")
            Me.columnComptesNegatius = MyBase.Columns("ComptesNegatius")
            Me.columnAnyCursPositiu = MyBase.Columns("AnyCursPositiu")
            Me.columnAnyCursNegatiu = MyBase.Columns("AnyCursNegatiu")
            Me.columnAnteriorPositiu = MyBase.Columns("AnteriorPositiu")
            Me.columnAnteriorNegatiu = MyBase.Columns("AnteriorNegatiu")
            Me.columnNomFitxer = MyBase.Columns("NomFitxer")
            Me.columnNomExercici = MyBase.Columns("NomExercici")
            Me.columnIdEmpresa = MyBase.Columns("IdEmpresa")
            Me.columnXml1 = MyBase.Columns("Xml1")
            Me.columnXml2 = MyBase.Columns("Xml2")
        End Sub
        
        Private Sub InitClass()
            Me.columnId = New Global.System.Data.DataColumn("Id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId)
            Me.columnGrup1 = New Global.System.Data.DataColumn("Grup1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrup1)
            Me.columnGrup2 = New Global.System.Data.DataColumn("Grup2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrup2)
            Me.columnGrup3 = New Global.System.Data.DataColumn("Grup3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrup3)
            Me.columnGrup4 = New Global.System.Data.DataColumn("Grup4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrup4)
            Me.columnGrup5 = New Global.System.Data.DataColumn("Grup5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrup5)
            Me.columnIntitulat = New Global.System.Data.DataColumn("Intitulat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIntitulat)
            Me.columnComptesPositius = New Global.System.Data.DataColumn("ComptesPositius", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComptesPositius)
            Me.columnComptesNegatius = New Global.System.Data.DataColumn("ComptesNegatius", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComptesNegatius)
            Me.columnAnyCursPositiu = New Global.System.Data.DataColumn("AnyCursPositiu", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnyCursPositiu)
            Me.columnAnyCursNegatiu = New Global.System.Data.DataColumn("AnyCursNegatiu", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnyCursNegatiu)
            Me.columnAnteriorPositiu = New Global.System.Data.DataColumn("AnteriorPositiu", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnteriorPositiu)
            Me.columnAnteriorNegatiu = New Global.System.Data.DataColumn("AnteriorNegatiu", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnteriorNegatiu)
            Me.columnNomFitxer = New Global.System.Data.DataColumn("NomFitxer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomFitxer)
            Me.columnNomExercici = New Global.System.Data.DataColumn("NomExercici", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomExercici)
            Me.columnIdEmpresa = New Global.System.Data.DataColumn("IdEmpresa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdEmpresa)
            Me.columnXml1 = New Global.System.Data.DataColumn("Xml1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXml1)
            Me.columnXml2 = New Global.System.Data.DataColumn("Xml2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXml2)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnId}, true))
            Me.columnId.AutoIncrement = true
            Me.columnId.AutoIncrementSeed = -1
            Me.columnId.AutoIncrementStep = -1
            Me.columnId.AllowDBNull = false
            Me.columnId.Unique = true
            Me.columnGrup1.MaxLength = 9
            Me.columnGrup2.MaxLength = 9
            Me.columnGrup3.MaxLength = 9
            Me.columnGrup4.MaxLength = 9
            Me.columnGrup5.MaxLength = 9
            Me.columnIntitulat.MaxLength = 76
            Me.columnComptesPositius.MaxLength = 256
            Me.columnComptesNegatius.MaxLength = 256
            Me.columnNomFitxer.MaxLength = 46
            Me.columnNomExercici.MaxLength = 46
            Me.columnXml1.MaxLength = 60
            Me.columnXml2.MaxLength = 60
        End Sub
        
        Public Function NewBalanc805a4Row() As Balanc805a4Row
            Return CType(Me.NewRow,Balanc805a4Row)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Balanc805a4Row(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Balanc805a4Row)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Balanc805a4RowChangedEvent) Is Nothing) Then
                RaiseEvent Balanc805a4RowChanged(Me, New Balanc805a4RowChangeEvent(CType(e.Row,Balanc805a4Row), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Balanc805a4RowChangingEvent) Is Nothing) Then
                RaiseEvent Balanc805a4RowChanging(Me, New Balanc805a4RowChangeEvent(CType(e.Row,Balanc805a4Row), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Balanc805a4RowDeletedEvent) Is Nothing) Then
                RaiseEvent Balanc805a4RowDeleted(Me, New Balanc805a4RowChangeEvent(CType(e.Row,Balanc805a4Row), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Balanc805a4RowDeletingEvent) Is Nothing) Then
                RaiseEvent Balanc805a4RowDeleting(Me, New Balanc805a4RowChangeEvent(CType(e.Row,Balanc805a4Row), e.Action))
            End If
        End Sub
        
        Public Sub RemoveBalanc805a4Row(ByVal row As Balanc805a4Row)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Balanc805a4Row
        Inherits Global.System.Data.DataRow
        
        Private tableBalanc805a4 As Balanc805a4DataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBalanc805a4 = CType(Me.Table,Balanc805a4DataTable)
        End Sub
        
        Public Property Id() As Long
            Get
                Return CType(Me(Me.tableBalanc805a4.IdColumn),Long)
            End Get
            Set
                Me(Me.tableBalanc805a4.IdColumn) = value
            End Set
        End Property
        
        Public Property Grup1() As String
            Get
                Return CType(Me(Me.tableBalanc805a4.Grup1Column),String)
            End Get
            Set
                Me(Me.tableBalanc805a4.Grup1Column) = value
            End Set
        End Property
        
        Public Property Grup2() As String
            Get
                Return CType(Me(Me.tableBalanc805a4.Grup2Column),String)
            End Get
            Set
                Me(Me.tableBalanc805a4.Grup2Column) = value
            End Set
        End Property
        
        Public Property Grup3() As String
            Get
                Return CType(Me(Me.tableBalanc805a4.Grup3Column),String)
            End Get
            Set
                Me(Me.tableBalanc805a4.Grup3Column) = value
            End Set
        End Property
        
        Public Property Grup4() As String
            Get
                Return CType(Me(Me.tableBalanc805a4.Grup4Column),String)
            End Get
            Set
                Me(Me.tableBalanc805a4.Grup4Column) = value
            End Set
        End Property
        
        Public Property Grup5() As String
            Get
                Return CType(Me(Me.tableBalanc805a4.Grup5Column),String)
            End Get
            Set
                Me(Me.tableBalanc805a4.Grup5Column) = value
            End Set
        End Property
        
        Public Property Intitulat() As String
            Get
                Return CType(Me(Me.tableBalanc805a4.IntitulatColumn),String)
            End Get
            Set
                Me(Me.tableBalanc805a4.IntitulatColumn) = value
            End Set
        End Property
        
        Public Property ComptesPositius() As String
            Get
                Return CType(Me(Me.tableBalanc805a4.ComptesPositiusColumn),String)
            End Get
            Set
                Me(Me.tableBalanc805a4.ComptesPositiusColumn) = value
            End Set
        End Property
        
        Public Property ComptesNegatius() As String
            Get
                Return CType(Me(Me.tableBalanc805a4.ComptesNegatiusColumn),String)
            End Get
            Set
                Me(Me.tableBalanc805a4.ComptesNegatiusColumn) = value
            End Set
        End Property
        
        Public Property AnyCursPositiu() As Double
            Get
                Return CType(Me(Me.tableBalanc805a4.AnyCursPositiuColumn),Double)
            End Get
            Set
                Me(Me.tableBalanc805a4.AnyCursPositiuColumn) = value
            End Set
        End Property
        
        Public Property AnyCursNegatiu() As Double
            Get
                Return CType(Me(Me.tableBalanc805a4.AnyCursNegatiuColumn),Double)
            End Get
            Set
                Me(Me.tableBalanc805a4.AnyCursNegatiuColumn) = value
            End Set
        End Property
        
        Public Property AnteriorPositiu() As Double
            Get
                Return CType(Me(Me.tableBalanc805a4.AnteriorPositiuColumn),Double)
            End Get
            Set
                Me(Me.tableBalanc805a4.AnteriorPositiuColumn) = value
            End Set
        End Property
        
        Public Property AnteriorNegatiu() As Double
            Get
                Return CType(Me(Me.tableBalanc805a4.AnteriorNegatiuColumn),Double)
            End Get
            Set
                Me(Me.tableBalanc805a4.AnteriorNegatiuColumn) = value
            End Set
        End Property
        
        Public Property NomFitxer() As String
            Get
                Return CType(Me(Me.tableBalanc805a4.NomFitxerColumn),String)
            End Get
            Set
                Me(Me.tableBalanc805a4.NomFitxerColumn) = value
            End Set
        End Property
        
        Public Property NomExercici() As String
            Get
                Return CType(Me(Me.tableBalanc805a4.NomExerciciColumn),String)
            End Get
            Set
                Me(Me.tableBalanc805a4.NomExerciciColumn) = value
            End Set
        End Property
        
        Public Property IdEmpresa() As Long
            Get
                Return CType(Me(Me.tableBalanc805a4.IdEmpresaColumn),Long)
            End Get
            Set
                Me(Me.tableBalanc805a4.IdEmpresaColumn) = value
            End Set
        End Property
        
        Public Property Xml1() As String
            Get
                Return CType(Me(Me.tableBalanc805a4.Xml1Column),String)
            End Get
            Set
                Me(Me.tableBalanc805a4.Xml1Column) = value
            End Set
        End Property
        
        Public Property Xml2() As String
            Get
                Return CType(Me(Me.tableBalanc805a4.Xml2Column),String)
            End Get
            Set
                Me(Me.tableBalanc805a4.Xml2Column) = value
            End Set
        End Property
        
        Public Function IsGrup1Null() As Boolean
            Return Me.IsNull(Me.tableBalanc805a4.Grup1Column)
        End Function
        
        Public Sub SetGrup1Null()
            Me(Me.tableBalanc805a4.Grup1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsGrup2Null() As Boolean
            Return Me.IsNull(Me.tableBalanc805a4.Grup2Column)
        End Function
        
        Public Sub SetGrup2Null()
            Me(Me.tableBalanc805a4.Grup2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsGrup3Null() As Boolean
            Return Me.IsNull(Me.tableBalanc805a4.Grup3Column)
        End Function
        
        Public Sub SetGrup3Null()
            Me(Me.tableBalanc805a4.Grup3Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsGrup4Null() As Boolean
            Return Me.IsNull(Me.tableBalanc805a4.Grup4Column)
        End Function
        
        Public Sub SetGrup4Null()
            Me(Me.tableBalanc805a4.Grup4Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsGrup5Null() As Boolean
            Return Me.IsNull(Me.tableBalanc805a4.Grup5Column)
        End Function
        
        Public Sub SetGrup5Null()
            Me(Me.tableBalanc805a4.Grup5Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsIntitulatNull() As Boolean
            Return Me.IsNull(Me.tableBalanc805a4.IntitulatColumn)
        End Function
        
        Public Sub SetIntitulatNull()
            Me(Me.tableBalanc805a4.IntitulatColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsComptesPositiusNull() As Boolean
            Return Me.IsNull(Me.tableBalanc805a4.ComptesPositiusColumn)
        End Function
        
        Public Sub SetComptesPositiusNull()
            Me(Me.tableBalanc805a4.ComptesPositiusColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsComptesNegatiusNull() As Boolean
            Return Me.IsNull(Me.tableBalanc805a4.ComptesNegatiusColumn)
        End Function
        
        Public Sub SetComptesNegatiusNull()
            Me(Me.tableBalanc805a4.ComptesNegatiusColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsAnyCursPositiuNull() As Boolean
            Return Me.IsNull(Me.tableBalanc805a4.AnyCursPositiuColumn)
        End Function
        
        Public Sub SetAnyCursPositiuNull()
            Me(Me.tableBalanc805a4.AnyCursPositiuColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsAnyCursNegatiuNull() As Boolean
            Return Me.IsNull(Me.tableBalanc805a4.AnyCursNegatiuColumn)
        End Function
        
        Public Sub SetAnyCursNegatiuNull()
            Me(Me.tableBalanc805a4.AnyCursNegatiuColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsAnteriorPositiuNull() As Boolean
            Return Me.IsNull(Me.tableBalanc805a4.AnteriorPositiuColumn)
        End Function
        
        Public Sub SetAnteriorPositiuNull()
            Me(Me.tableBalanc805a4.AnteriorPositiuColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsAnteriorNegatiuNull() As Boolean
            Return Me.IsNull(Me.tableBalanc805a4.AnteriorNegatiuColumn)
        End Function
        
        Public Sub SetAnteriorNegatiuNull()
            Me(Me.tableBalanc805a4.AnteriorNegatiuColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNomFitxerNull() As Boolean
            Return Me.IsNull(Me.tableBalanc805a4.NomFitxerColumn)
        End Function
        
        Public Sub SetNomFitxerNull()
            Me(Me.tableBalanc805a4.NomFitxerColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNomExerciciNull() As Boolean
            Return Me.IsNull(Me.tableBalanc805a4.NomExerciciColumn)
        End Function
        
        Public Sub SetNomExerciciNull()
            Me(Me.tableBalanc805a4.NomExerciciColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsIdEmpresaNull() As Boolean
            Return Me.IsNull(Me.tableBalanc805a4.IdEmpresaColumn)
        End Function
        
        Public Sub SetIdEmpresaNull()
            Me(Me.tableBalanc805a4.IdEmpresaColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsXml1Null() As Boolean
            Return Me.IsNull(Me.tableBalanc805a4.Xml1Column)
        End Function
        
        Public Sub SetXml1Null()
            Me(Me.tableBalanc805a4.Xml1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsXml2Null() As Boolean
            Return Me.IsNull(Me.tableBalanc805a4.Xml2Column)
        End Function
        
        Public Sub SetXml2Null()
            Me(Me.tableBalanc805a4.Xml2Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    Public Delegate Sub Balanc805a4RowChangeEventHandler(ByVal sender As Object, ByVal e As Balanc805a4RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class Balanc805a4RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Balanc805a4Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As Balanc805a4Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As Balanc805a4Row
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class Balanc805b1DataTable
        Inherits Global.System.Data.TypedTableBase(Of Balanc805b1Row)
        
        Private columnId As Global.System.Data.DataColumn
        
        Private columnGrup1 As Global.System.Data.DataColumn
        
        Private columnGrup2 As Global.System.Data.DataColumn
        
        Private columnGrup3 As Global.System.Data.DataColumn
        
        Private columnGrup4 As Global.System.Data.DataColumn
        
        Private columnGrup5 As Global.System.Data.DataColumn
        
        Private columnIntitulat As Global.System.Data.DataColumn
        
        Private columnComptesPositius As Global.System.Data.DataColumn
        
        Private columnComptesNegatius As Global.System.Data.DataColumn
        
        Private columnAnyCursPositiu As Global.System.Data.DataColumn
        
        Private columnAnyCursNegatiu As Global.System.Data.DataColumn
        
        Private columnAnteriorPositiu As Global.System.Data.DataColumn
        
        Private columnAnteriorNegatiu As Global.System.Data.DataColumn
        
        Private columnNomFitxer As Global.System.Data.DataColumn
        
        Private columnNomExercici As Global.System.Data.DataColumn
        
        Private columnIdEmpresa As Global.System.Data.DataColumn
        
        Private columnXml1 As Global.System.Data.DataColumn
        
        Private columnXml2 As Global.System.Data.DataColumn
        
        Public Event Balanc805b1RowChanging As Balanc805b1RowChangeEventHandler
        
        Public Event Balanc805b1RowChanged As Balanc805b1RowChangeEventHandler
        
        Public Event Balanc805b1RowDeleting As Balanc805b1RowChangeEventHandler
        
        Public Event Balanc805b1RowDeleted As Balanc805b1RowChangeEventHandler
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Balanc805b1"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnId
            End Get
        End Property
        
        Public ReadOnly Property Grup1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup1
            End Get
        End Property
        
        Public ReadOnly Property Grup2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup2
            End Get
        End Property
        
        Public ReadOnly Property Grup3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup3
            End Get
        End Property
        
        Public ReadOnly Property Grup4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup4
            End Get
        End Property
        
        Public ReadOnly Property Grup5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup5
            End Get
        End Property
        
        Public ReadOnly Property IntitulatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIntitulat
            End Get
        End Property
        
        Public ReadOnly Property ComptesPositiusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComptesPositius
            End Get
        End Property
        
        Public ReadOnly Property ComptesNegatiusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComptesNegatius
            End Get
        End Property
        
        Public ReadOnly Property AnyCursPositiuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnyCursPositiu
            End Get
        End Property
        
        Public ReadOnly Property AnyCursNegatiuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnyCursNegatiu
            End Get
        End Property
        
        Public ReadOnly Property AnteriorPositiuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnteriorPositiu
            End Get
        End Property
        
        Public ReadOnly Property AnteriorNegatiuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnteriorNegatiu
            End Get
        End Property
        
        Public ReadOnly Property NomFitxerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomFitxer
            End Get
        End Property
        
        Public ReadOnly Property NomExerciciColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomExercici
            End Get
        End Property
        
        Public ReadOnly Property IdEmpresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdEmpresa
            End Get
        End Property
        
        Public ReadOnly Property Xml1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnXml1
            End Get
        End Property
        
        Public ReadOnly Property Xml2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnXml2
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As Balanc805b1Row
            Get
                Return CType(Me.Rows(index),Balanc805b1Row)
            End Get
        End Property
        
        Public Overloads Sub AddBalanc805b1Row(ByVal row As Balanc805b1Row)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddBalanc805b1Row(ByVal _Grup1 As String, ByVal _Grup2 As String, ByVal _Grup3 As String, ByVal _Grup4 As String, ByVal _Grup5 As String, ByVal _Intitulat As String, ByVal _ComptesPositius As String, ByVal _ComptesNegatius As String, ByVal _AnyCursPositiu As Double, ByVal _AnyCursNegatiu As Double, ByVal _AnteriorPositiu As Double, ByVal _AnteriorNegatiu As Double, ByVal _NomFitxer As String, ByVal _NomExercici As String, ByVal _IdEmpresa As Long, ByVal _Xml1 As String, ByVal _Xml2 As String) As Balanc805b1Row
            Dim rowBalanc805b1Row As Balanc805b1Row = CType(Me.NewRow,Balanc805b1Row)
            Dim columnValuesArray() As Object = New Object() {Nothing, _Grup1, _Grup2, _Grup3, _Grup4, _Grup5, _Intitulat, _ComptesPositius, _ComptesNegatius, _AnyCursPositiu, _AnyCursNegatiu, _AnteriorPositiu, _AnteriorNegatiu, _NomFitxer, _NomExercici, _IdEmpresa, _Xml1, _Xml2}
            rowBalanc805b1Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowBalanc805b1Row)
            Return rowBalanc805b1Row
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Balanc805b1DataTable = CType(MyBase.Clone,Balanc805b1DataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Balanc805b1DataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnId = MyBase.Columns("Id")
            Me.columnGrup1 = MyBase.Columns("Grup1")
            Me.columnGrup2 = MyBase.Columns("Grup2")
            Me.columnGrup3 = MyBase.Columns("Grup3")
            Me.columnGrup4 = MyBase.Columns("Grup4")
            Me.columnGrup5 = MyBase.Columns("Grup5")
            Me.columnIntitulat = MyBase.Columns("Intitulat")
            Me.columnComptesPositius = MyBase.Columns("ComptesPositius")
            Me.columnComptesNegatius = MyBase.Columns("ComptesNegatius")
            Me.columnAnyCursPositiu = MyBase.Columns("AnyCursPositiu")
            Me.columnAnyCursNegatiu = MyBase.Columns("AnyCursNegatiu")
            Me.columnAnteriorPositiu = MyBase.Columns("AnteriorPositiu")
            Me.columnAnteriorNegatiu = MyBase.Columns("AnteriorNegatiu")
            Me.columnNomFitxer = MyBase.Columns("NomFitxer")
            Me.columnNomExercici = MyBase.Columns("NomExercici")
            Me.columnIdEmpresa = MyBase.Columns("IdEmpresa")
            Me.columnXml1 = MyBase.Columns("Xml1")
            Me.columnXml2 = MyBase.Columns("Xml2")
        End Sub
        
        Private Sub InitClass()
            Me.columnId = New Global.System.Data.DataColumn("Id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId)
            Me.columnGrup1 = New Global.System.Data.DataColumn("Grup1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrup1)
            Me.columnGrup2 = New Global.System.Data.DataColumn("Grup2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrup2)
            Me.columnGrup3 = New Global.System.Data.DataColumn("Grup3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrup3)
            Me.columnGrup4 = New Global.System.Data.DataColumn("Grup4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrup4)
            Me.columnGrup5 = New Global.System.Data.DataColumn("Grup5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrup5)
            Me.columnIntitulat = New Global.System.Data.DataColumn("Intitulat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIntitulat)
            Me.columnComptesPositius = New Global.System.Data.DataColumn("ComptesPositius", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComptesPositius)
            Me.columnComptesNegatius = New Global.System.Data.DataColumn("ComptesNegatius", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComptesNegatius)
            Me.columnAnyCursPositiu = New Global.System.Data.DataColumn("AnyCursPositiu", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnyCursPositiu)
            Me.columnAnyCursNegatiu = New Global.System.Data.DataColumn("AnyCursNegatiu", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnyCursNegatiu)
            Me.columnAnteriorPositiu = New Global.System.Data.DataColumn("AnteriorPositiu", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnteriorPositiu)
            Me.columnAnteriorNegatiu = New Global.System.Data.DataColumn("AnteriorNegatiu", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnteriorNegatiu)
            Me.columnNomFitxer = New Global.System.Data.DataColumn("NomFitxer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomFitxer)
            Me.columnNomExercici = New Global.System.Data.DataColumn("NomExercici", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomExercici)
            Me.columnIdEmpresa = New Global.System.Data.DataColumn("IdEmpresa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdEmpresa)
            Me.columnXml1 = New Global.System.Data.DataColumn("Xml1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXml1)
            Me.columnXml2 = New Global.System.Data.DataColumn("Xml2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXml2)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnId}, true))
            Me.columnId.AutoIncrement = true
            Me.columnId.AutoIncrementSeed = -1
            Me.columnId.AutoIncrementStep = -1
            Me.columnId.AllowDBNull = false
            Me.columnId.Unique = true
            Me.columnGrup1.MaxLength = 9
            Me.columnGrup2.MaxLength = 9
            Me.columnGrup3.MaxLength = 9
            Me.columnGrup4.MaxLength = 9
            Me.columnGrup5.MaxLength = 9
            Me.columnIntitulat.MaxLength = 76
            Me.columnComptesPositius.MaxLength = 256
            Me.columnComptesNegatius.MaxLength = 256
            Me.columnNomFitxer.MaxLength = 46
            Me.columnNomExercici.MaxLength = 46
            Me.columnXml1.MaxLength = 60
            Me.columnXml2.MaxLength = 60
        End Sub
        
        Public Function NewBalanc805b1Row() As Balanc805b1Row
            Return CType(Me.NewRow,Balanc805b1Row)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Balanc805b1Row(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Balanc805b1Row)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Balanc805b1RowChangedEvent) Is Nothing) Then
                RaiseEvent Balanc805b1RowChanged(Me, New Balanc805b1RowChangeEvent(CType(e.Row,Balanc805b1Row), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Balanc805b1RowChangingEvent) Is Nothing) Then
                RaiseEvent Balanc805b1RowChanging(Me, New Balanc805b1RowChangeEvent(CType(e.Row,Balanc805b1Row), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Balanc805b1RowDeletedEvent) Is Nothing) Then
                RaiseEvent Balanc805b1RowDeleted(Me, New Balanc805b1RowChangeEvent(CType(e.Row,Balanc805b1Row), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Balanc805b1RowDeletingEvent) Is Nothing) Then
                RaiseEvent Balanc805b1RowDeleting(Me, New Balanc805b1RowChangeEvent(CType(e.Row,Balanc805b1Row), e.Action))
            End If
        End Sub
        
        Public Sub RemoveBalanc805b1Row(ByVal row As Balanc805b1Row)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Balanc805b1Row
        Inherits Global.System.Data.DataRow
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBalanc805b1 = CType(Me.Table,Balanc805b1DataTable)
        End Sub
        
        Public Property Id() As Long
            Get
                Return CType(Me(Me.tableBalanc805b1.IdColumn),Long)
            End Get
            Set
                Me(Me.tableBalanc805b1.IdColumn) = value
            End Set
        End Property
        
        Public Property Grup1() As String
            Get
                Return CType(Me(Me.tableBalanc805b1.Grup1Column),String)
            End Get
            Set
                Me(Me.tableBalanc805b1.Grup1Column) = value
            End Set
        End Property
    End Class
    
    Public Delegate Sub Balanc805b1RowChangeEventHandler(ByVal sender As Object, ByVal e As Balanc805b1RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class Balanc805b1RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Balanc805b1Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As Balanc805b1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As Balanc805b1Row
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class Balanc805b2DataTable
        Inherits Global.System.Data.TypedTableBase(Of Balanc805b2Row)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Balanc805b2"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnId
            End Get
        End Property
        
        Public ReadOnly Property Grup1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup1
            End Get
        End Property
        
        Public ReadOnly Property Grup2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup2
            End Get
        End Property
        
        Public ReadOnly Property Grup3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup3
            End Get
        End Property
        
        Public ReadOnly Property Grup4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup4
            End Get
        End Property
        
        Public ReadOnly Property Grup5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrup5
            End Get
        End Property
        
        Public ReadOnly Property IntitulatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIntitulat
            End Get
        End Property
        
        Public ReadOnly Property ComptesPositiusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComptesPositius
            End Get
        End Property
        
        Public ReadOnly Property ComptesNegatiusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComptesNegatius
            End Get
        End Property
        
        Public ReadOnly Property AnyCursPositiuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnyCursPositiu
            End Get
        End Property
        
        Public ReadOnly Property AnyCursNegatiuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnyCursNegatiu
            End Get
        End Property
        
        Public Overloads Function AddBalanc805b2Row(ByVal _Id As Long, ByVal _Grup1 As String, ByVal _Grup2 As String, ByVal _Grup3 As String, ByVal _Grup4 As String, ByVal _Grup5 As String, ByVal _Intitulat As String, ByVal _ComptesPositius As String, ByVal _ComptesNegatius As String, ByVal _AnyCursPositiu As Double, ByVal _AnyCursNegatiu As Double, ByVal _AnteriorPositiu As Double, ByVal _AnteriorNegatiu As Double, ByVal _NomFitxer As String, ByVal _NomExercici As String, ByVal _IdEmpresa As Long, ByVal _Xml1 As String, ByVal _Xml2 As String) As Balanc805b2Row
            Dim rowBalanc805b2Row As Balanc805b2Row = CType(Me.NewRow,Balanc805b2Row)
            Dim columnValuesArray() As Object = New Object() {_Id, _Grup1, _Grup2, _Grup3, _Grup4, _Grup5, _Intitulat, _ComptesPositius, _ComptesNegatius, _AnyCursPositiu, _AnyCursNegatiu, _AnteriorPositiu, _AnteriorNegatiu, _NomFitxer, _NomExercici, _IdEmpresa, _Xml1, _Xml2}
            rowBalanc805b2Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowBalanc805b2Row)
            Return rowBalanc805b2Row
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Balanc805b2Row
        Inherits Global.System.Data.DataRow
        
        Public Property ComptesPositius() As String
            Get
                Return CType(Me(Me.tableBalanc805b2.ComptesPositiusColumn),String)
            End Get
            Set
                Me(Me.tableBalanc805b2.ComptesPositiusColumn) = value
            End Set
        End Property
        
        Public Property ComptesNegatius() As String
            Get
                Return CType(Me(Me.tableBalanc805b2.ComptesNegatiusColumn),String)
            End Get
            Set
                Me(Me.tableBalanc805b2.ComptesNegatiusColumn) = value
            End Set
        End Property
        
        Public Property AnyCursPositiu() As Double
            Get
                Return CType(Me(Me.tableBalanc805b2.AnyCursPositiuColumn),Double)
            End Get
            Set
                Me(Me.tableBalanc805b2.AnyCursPositiuColumn) = value
            End Set
        End Property
        
        Public Property AnyCursNegatiu() As Double
            Get
                Return CType(Me(Me.tableBalanc805b2.AnyCursNegatiuColumn),Double)
            End Get
            Set
                Me(Me.tableBalanc805b2.AnyCursNegatiuColumn) = value
            End Set
        End Property
        
        Public Property AnteriorPositiu() As Double
            Get
                Return CType(Me(Me.tableBalanc805b2.AnteriorPositiuColumn),Double)
            End Get
            Set
                Me(Me.tableBalanc805b2.AnteriorPositiuColumn) = value
            End Set
        End Property
        
        Public Property AnteriorNegatiu() As Double
            Get
                Return CType(Me(Me.tableBalanc805b2.AnteriorNegatiuColumn),Double)
            End Get
            Set
                Me(Me.tableBalanc805b2.AnteriorNegatiuColumn) = value
            End Set
        End Property
        
        Public Property NomFitxer() As String
            Get
                Return CType(Me(Me.tableBalanc805b2.NomFitxerColumn),String)
            End Get
            Set
                Me(Me.tableBalanc805b2.NomFitxerColumn) = value
            End Set
        End Property
        
        Public Property NomExercici() As String
            Get
                Return CType(Me(Me.tableBalanc805b2.NomExerciciColumn),String)
            End Get
            Set
                Me(Me.tableBalanc805b2.NomExerciciColumn) = value
            End Set
        End Property
        
        Public Property IdEmpresa() As Long
            Get
                Return CType(Me(Me.tableBalanc805b2.IdEmpresaColumn),Long)
            End Get
            Set
                Me(Me.tableBalanc805b2.IdEmpresaColumn) = value
            End Set
        End Property
        
        Public Property Xml1() As String
            Get
                Return CType(Me(Me.tableBalanc805b2.Xml1Column),String)
            End Get
            Set
                Me(Me.tableBalanc805b2.Xml1Column) = value
            End Set
        End Property
        
        Public Property Xml2() As String
            Get
                Return CType(Me(Me.tableBalanc805b2.Xml2Column),String)
            End Get
            Set
                Me(Me.tableBalanc805b2.Xml2Column) = value
            End Set
        End Property
    End Class
    
    Public Delegate Sub Balanc805b2RowChangeEventHandler(ByVal sender As Object, ByVal e As Balanc805b2RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class Balanc805b2RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Balanc805b2Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As Balanc805b2Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As Balanc805b2Row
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
