' Defines a strongly typed DataSet with two tables, Placompte and Conceptes, each built on
' TypedTableBase so callers work with typed rows and columns instead of casting. Each table keeps
' its DataColumn objects in private fields. InitClass creates and adds the columns with their
' constraints, and InitVars re-fetches them by name after cloning or deserialization, so the typed
' column properties point at the table's live Columns collection. Row change and delete
' notifications pass through the base DataTable overrides and come out as typed events that carry
' the typed row. GetTypedTableSchema gives XML serialization a table type that defers to the whole
' DataSet schema and adds that schema to the caller's set only when no byte-identical copy is
' already there.
Partial Public Class DsGeneral
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PlacompteDataTable
        Inherits Global.System.Data.TypedTableBase(Of PlacompteRow)
        
        ''' <summary>
        ''' Cached column references for the Placompte table. Both InitClass (when building the
        ''' schema) and InitVars (when rebinding to an existing schema) fill them, and every typed
        ''' column property and row accessor reads them. A field stays Nothing when InitVars finds
        ''' no column with the matching name.
        ''' </summary>
        Private columnCompte As Global.System.Data.DataColumn
        
        Private columnDesignacio As Global.System.Data.DataColumn
        
        Private columnCompteSuperior As Global.System.Data.DataColumn
        
        Private columnMulti As Global.System.Data.DataColumn
        
        Private columnActiu As Global.System.Data.DataColumn
        
        Private columnAdreca As Global.System.Data.DataColumn
        
        Private columnPoblacio As Global.System.Data.DataColumn
        
        Private columnBanc As Global.System.Data.DataColumn
        
        Private columnIdEmpresa As Global.System.Data.DataColumn
        
        Private columnCompteBanc As Global.System.Data.DataColumn
        
        Private columnNomExercici As Global.System.Data.DataColumn
        
        Private columnId As Global.System.Data.DataColumn
        
        Private columnFormaPagament As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Returns the cached column without a lookup. The value is whatever InitClass or InitVars
        ''' last stored, so after a Clone it is the clone's column and not the source table's.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MultiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMulti
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ActiuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActiu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AdrecaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdreca
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PoblacioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPoblacio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BancColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBanc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IdEmpresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdEmpresa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CompteBancColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompteBanc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NomExerciciColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomExercici
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FormaPagamentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormaPagament
            End Get
        End Property
        
        ''' <summary>
        ''' Hidden from property grids and designers by Browsable(false). It reports Rows.Count,
        ''' which still includes rows marked Deleted but not yet accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Typed indexer over Rows by position. An index outside 0 to Count minus 1 throws from the
        ''' underlying Rows collection. The cast always succeeds because NewRowFromBuilder only ever
        ''' creates PlacompteRow instances.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As PlacompteRow
            Get
                Return CType(Me.Rows(index),PlacompteRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Typed counterparts of the base RowChanging, RowChanged, RowDeleting and RowDeleted
        ''' events. The On* overrides below raise them right after the base handlers, wrapping the
        ''' row as PlacompteRow together with the original DataRowAction.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event PlacompteRowChanging As PlacompteRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event PlacompteRowChanged As PlacompteRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event PlacompteRowDeleting As PlacompteRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event PlacompteRowDeleted As PlacompteRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row that the caller already created, normally through NewPlacompteRow. Adding it
        ''' runs the Compte unique and primary key constraint, so a duplicate or missing Compte
        ''' throws and the row is not added.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddPlacompteRow(ByVal row As PlacompteRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds, fills and adds a row in a single call. Parameters are positional, and their
        ''' order must match the column order that InitClass adds, since they are copied straight
        ''' into ItemArray.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddPlacompteRow( _
                    ByVal Compte As Long,  _
                    ByVal Designacio As String,  _
                    ByVal CompteSuperior As Long,  _
                    ByVal Multi As Short,  _
                    ByVal Actiu As String,  _
                    ByVal Adreca As String,  _
                    ByVal Poblacio As String,  _
                    ByVal Banc As String,  _
                    ByVal IdEmpresa As Long,  _
                    ByVal CompteBanc As String,  _
                    ByVal NomExercici As String,  _
                    ByVal Id As Long,  _
                    ByVal FormaPagament As Long) As PlacompteRow
            Dim rowPlacompteRow As PlacompteRow = CType(Me.NewRow,PlacompteRow)
            ' Array index i lands in column i. For example, Multi at index 3 goes to the Short
            ' column Multi, and FormaPagament at index 12 goes to the last Long column. Reordering
            ' the array or the columns would silently move values between String columns, or throw
            ' when a value cannot convert to the column type.
            Dim columnValuesArray() As Object = New Object() {Compte, Designacio, CompteSuperior, Multi, Actiu, Adreca, Poblacio, Banc, IdEmpresa, CompteBanc, NomExercici, Id, FormaPagament}
            ' Setting ItemArray converts each value to its column type and checks MaxLength. A
            ' Designacio longer than 150 characters, for example, throws here, before the row is
            ' ever added.
            rowPlacompteRow.ItemArray = columnValuesArray
            ' The constraint check happens here. If a row with the same Compte already exists, Add
            ' throws a ConstraintException and the detached row is discarded by the caller's stack
            ' unwind.
            Me.Rows.Add(rowPlacompteRow)
            Return rowPlacompteRow
        End Function
        
        ''' <summary>
        ''' Looks up a row through the primary key that InitClass declares on Compte. Rows.Find
        ''' returns Nothing when no row matches, so a call such as FindByCompte(5720001) on a table
        ''' without that key yields Nothing and not an exception.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByCompte(ByVal Compte As Long) As PlacompteRow
            Return CType(Me.Rows.Find(New Object() {Compte}),PlacompteRow)
        End Function
        
        ''' <summary>
        ''' The base Clone copies the schema into a fresh instance obtained from CreateInstance.
        ''' InitVars then rebinds the cached column fields to the clone's own columns by name, so
        ''' that properties such as CompteColumn on the clone do not refer to columns owned by
        ''' another table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PlacompteDataTable = CType(MyBase.Clone,PlacompteDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Called by the base class whenever it needs a blank table of the same type, for example
        ''' during Clone. Returning the typed class keeps clones and copies typed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PlacompteDataTable()
        End Function
        
        ''' <summary>
        ''' Rebinds every cached column field to an existing column by name instead of creating one.
        ''' It is meant for tables whose schema already exists, such as clones. A column renamed in
        ''' InitClass must be renamed here too, or its field and property will be Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCompte = MyBase.Columns("Compte")
            Me.columnDesignacio = MyBase.Columns("Designacio")
            Me.columnCompteSuperior = MyBase.Columns("CompteSuperior")
            Me.columnMulti = MyBase.Columns("Multi")
            Me.columnActiu = MyBase.Columns("Actiu")
            Me.columnAdreca = MyBase.Columns("Adreca")
            Me.columnPoblacio = MyBase.Columns("Poblacio")
            Me.columnBanc = MyBase.Columns("Banc")
            Me.columnIdEmpresa = MyBase.Columns("IdEmpresa")
            Me.columnCompteBanc = MyBase.Columns("CompteBanc")
            Me.columnNomExercici = MyBase.Columns("NomExercici")
            Me.columnId = MyBase.Columns("Id")
            Me.columnFormaPagament = MyBase.Columns("FormaPagament")
        End Sub
        
        ''' <summary>
        ''' Creates the thirteen columns in a fixed order, which is the positional order that
        ''' AddPlacompteRow relies on. After the columns, it adds the key constraint and the
        ''' nullability and length rules.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
            Me.columnBanc = New Global.System.Data.DataColumn("Banc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBanc)
            Me.columnIdEmpresa = New Global.System.Data.DataColumn("IdEmpresa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdEmpresa)
            Me.columnCompteBanc = New Global.System.Data.DataColumn("CompteBanc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompteBanc)
            Me.columnNomExercici = New Global.System.Data.DataColumn("NomExercici", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomExercici)
            Me.columnId = New Global.System.Data.DataColumn("Id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId)
            Me.columnFormaPagament = New Global.System.Data.DataColumn("FormaPagament", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormaPagament)
            ' The final argument True makes this unique constraint the table's primary key.
            ' FindByCompte and Rows.Find depend on that key and would throw without it.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCompte}, true))
            ' Compte must be present and unique. A row left with Compte unset is rejected when it
            ' is added. No other column is marked non-null here, so the rest may hold DBNull.
            Me.columnCompte.AllowDBNull = false
            Me.columnCompte.Unique = true
            ' MaxLength limits are enforced whenever a value is assigned. Designacio, Adreca,
            ' Poblacio and Banc accept up to 150 characters, Actiu up to 45, CompteBanc up to 34
            ' and NomExercici up to 10. Longer strings throw and are never truncated.
            Me.columnDesignacio.MaxLength = 150
            Me.columnActiu.MaxLength = 45
            Me.columnAdreca.MaxLength = 150
            Me.columnPoblacio.MaxLength = 150
            Me.columnBanc.MaxLength = 150
            Me.columnCompteBanc.MaxLength = 34
            Me.columnNomExercici.MaxLength = 10
        End Sub
        
        ''' <summary>
        ''' Returns a detached, typed row that has the table's schema but is not yet in Rows. The
        ''' caller fills it and then passes it to AddPlacompteRow(row).
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewPlacompteRow() As PlacompteRow
            Return CType(Me.NewRow,PlacompteRow)
        End Function
        
        ''' <summary>
        ''' The base NewRow calls this factory, which is why every row in this table is a
        ''' PlacompteRow and the casts elsewhere in the class cannot fail.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PlacompteRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PlacompteRow)
        End Function
        
        ''' <summary>
        ''' The base handler runs first so that plain RowChanged subscribers see the change before
        ''' the typed PlacompteRowChanged subscribers do. The same ordering holds in the three
        ''' overrides that follow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent PlacompteRowChanged(Me, New PlacompteRowChangeEvent(CType(e.Row,PlacompteRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent PlacompteRowChanging(Me, New PlacompteRowChangeEvent(CType(e.Row,PlacompteRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent PlacompteRowDeleted(Me, New PlacompteRowChangeEvent(CType(e.Row,PlacompteRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent PlacompteRowDeleting(Me, New PlacompteRowChangeEvent(CType(e.Row,PlacompteRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Removes the row from Rows immediately instead of marking it Deleted. It therefore leaves
        ''' no pending delete for a later data adapter update to send.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemovePlacompteRow(ByVal row As PlacompteRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Supplies the XML schema type used when this table is serialized on its own. The type
        ''' does not describe the columns. Instead it points to the DataSet schema, which it adds to
        ''' the caller's schema set if needed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DsGeneral = New DsGeneral()
            ' The first wildcard accepts any number of elements from the XML Schema namespace,
            ' from zero up to Decimal.MaxValue, which stands for unbounded. This leaves room for
            ' an inline schema.
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' The second wildcard requires at least one element from the DataSet diffgram
            ' namespace. MaxOccurs is left at its default of one, which matches the single
            ' diffgram block that carries the row data.
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' These two fixed attributes tell the reader which namespace the DataSet uses and
            ' which typed table class to rebuild.
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "PlacompteDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The DataSet's own schema is added to xs only if an identical copy is not already
            ' registered under the same target namespace. This avoids duplicate schemas when
            ' several tables from this DataSet are serialized together.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The candidate schema is written once to s1. Each existing schema with the
                    ' same target namespace is then written to s2 and compared with it byte for
                    ' byte.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' Truncating s2 before each write keeps bytes from the previous, longer
                        ' schema from being left in the stream, which would make the lengths
                        ' differ.
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Advances both streams together until s1 runs out or the bytes
                            ' disagree. For two 500-byte schemas that differ at the 38th byte, the
                            ' loop stops with s1.Position at 38, so the next check fails and the
                            ' search continues with the next schema.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 means every byte matched. The schema is
                            ' already registered, so the function returns without adding it again.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Both memory streams are closed on every path, including the early return
                    ' from inside the loop.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' No identical schema was found. This covers the case where the namespace was absent
            ' and the case where every registered schema differed, so the DataSet schema is added
            ' now.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ConceptesDataTable
        Inherits Global.System.Data.TypedTableBase(Of ConceptesRow)
        
        ''' <summary>
        ''' Sets the table name before schema setup. BeginInit and EndInit bracket InitClass so that
        ''' constraints and column settings are applied together once initialization ends.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Conceptes"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies table-level settings from an existing table. The table must belong to a DataSet,
        ''' because table.DataSet is dereferenced here. The table contributes no columns or rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only when the source table overrides
            ' its DataSet's value. A table that inherits the DataSet setting therefore keeps
            ' inheriting it. Locale is compared by culture name.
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
        
        ''' <summary>
        ''' Deserialization constructor. The base restores the columns and rows from the serialized
        ''' data, and InitVars then rebinds the cached column fields to those restored columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ClauColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClau
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ConcepteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConcepte
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TipusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CompteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompte
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CadenaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCadena
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VencimentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVenciment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DiariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiari
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ImportsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImports
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ObligatoriColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnObligatori
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ConceptePareColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConceptePare
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IdEmpresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdEmpresa
            End Get
        End Property
        
        ''' <summary>
        ''' This property is named idColumn, in lowercase, unlike IdColumn on Placompte. Callers
        ''' must use this exact name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NomExerciciColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomExercici
            End Get
        End Property
        
        ''' <summary>
        ''' Hidden from property grids by Browsable(false). It counts every entry in Rows, including
        ''' rows marked Deleted that have not yet been accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Positional typed access to Rows. An index outside the range 0 to Count minus 1 throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ConceptesRow
            Get
                Return CType(Me.Rows(index),ConceptesRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Typed change events for Conceptes rows, which carry the row as ConceptesRow.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ConceptesRowChanging As ConceptesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ConceptesRowChanged As ConceptesRowChangeEventHandler
        
    End Class
    
End Class
