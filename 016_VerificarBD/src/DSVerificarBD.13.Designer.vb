Partial Public Class DSVerificarBD
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AmortitzacionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of AmortitzacionsRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event AmortitzacionsRowChanged As AmortitzacionsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event AmortitzacionsRowDeleting As AmortitzacionsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event AmortitzacionsRowDeleted As AmortitzacionsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddAmortitzacionsRow(ByVal row As AmortitzacionsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddAmortitzacionsRow( _
                    ByVal NumAmortitzacio As Long,  _
                    ByVal Apunt As Integer,  _
                    ByVal Dates As String,  _
                    ByVal DataMax As String,  _
                    ByVal Moneda As String,  _
                    ByVal Canvi As Double,  _
                    ByVal Compte As String,  _
                    ByVal Clau As String,  _
                    ByVal Debit As Double,  _
                    ByVal Venciment As String,  _
                    ByVal EstatOperacio As String,  _
                    ByVal Usuari As String,  _
                    ByVal Credit As Double,  _
                    ByVal NomExercici As String,  _
                    ByVal CentreCost As String,  _
                    ByVal Concepte As String,  _
                    ByVal Conciliat As String,  _
                    ByVal DescCompte As String,  _
                    ByVal _Imports As Double,  _
                    ByVal IdEmpresa As Long,  _
                    ByVal Descriptiu As String,  _
                    ByVal Periode As Integer,  _
                    ByVal Tipus As Integer,  _
                    ByVal QuantitatMesos As Integer,  _
                    ByVal CuotaMensual As Double,  _
                    ByVal DataCompra As Date,  _
                    ByVal Valor As Double,  _
                    ByVal ImportCompra As Double,  _
                    ByVal CompteAmortitzacio As Long,  _
                    ByVal DescCompteAmortitzacio As String,  _
                    ByVal CompteImmobilitzat As Long,  _
                    ByVal DescCompteImmobilitzat As String,  _
                    ByVal Parada As Short,  _
                    ByVal Comentari As String) As AmortitzacionsRow
            Dim rowAmortitzacionsRow As AmortitzacionsRow = CType(Me.NewRow,AmortitzacionsRow)
            Dim columnValuesArray() As Object = New Object() {NumAmortitzacio, Apunt, Dates, DataMax, Moneda, Canvi, Compte, Clau, Debit, Venciment, EstatOperacio, Usuari, Credit, NomExercici, CentreCost, Nothing, Concepte, Conciliat, DescCompte, _Imports, IdEmpresa, Descriptiu, Periode, Tipus, QuantitatMesos, CuotaMensual, DataCompra, Valor, ImportCompra, CompteAmortitzacio, DescCompteAmortitzacio, CompteImmobilitzat, DescCompteImmobilitzat, Parada, Comentari}
            rowAmortitzacionsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAmortitzacionsRow)
            Return rowAmortitzacionsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByid(ByVal id As Integer) As AmortitzacionsRow
            Return CType(Me.Rows.Find(New Object() {id}),AmortitzacionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AmortitzacionsDataTable = CType(MyBase.Clone,AmortitzacionsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AmortitzacionsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnNumAmortitzacio = MyBase.Columns("NumAmortitzacio")
            Me.columnApunt = MyBase.Columns("Apunt")
            Me.columnDates = MyBase.Columns("Dates")
            Me.columnDataMax = MyBase.Columns("DataMax")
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
            Me.columnImports = MyBase.Columns("Imports")
            Me.columnIdEmpresa = MyBase.Columns("IdEmpresa")
            Me.columnDescriptiu = MyBase.Columns("Descriptiu")
            Me.columnPeriode = MyBase.Columns("Periode")
            Me.columnTipus = MyBase.Columns("Tipus")
            Me.columnQuantitatMesos = MyBase.Columns("QuantitatMesos")
            Me.columnCuotaMensual = MyBase.Columns("CuotaMensual")
            Me.columnDataCompra = MyBase.Columns("DataCompra")
            Me.columnValor = MyBase.Columns("Valor")
            Me.columnImportCompra = MyBase.Columns("ImportCompra")
            Me.columnCompteAmortitzacio = MyBase.Columns("CompteAmortitzacio")
            Me.columnDescCompteAmortitzacio = MyBase.Columns("DescCompteAmortitzacio")
            Me.columnCompteImmobilitzat = MyBase.Columns("CompteImmobilitzat")
            Me.columnDescCompteImmobilitzat = MyBase.Columns("DescCompteImmobilitzat")
            Me.columnParada = MyBase.Columns("Parada")
            Me.columnComentari = MyBase.Columns("Comentari")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnNumAmortitzacio = New Global.System.Data.DataColumn("NumAmortitzacio", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumAmortitzacio)
            Me.columnApunt = New Global.System.Data.DataColumn("Apunt", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnApunt)
            Me.columnDates = New Global.System.Data.DataColumn("Dates", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDates)
            Me.columnDataMax = New Global.System.Data.DataColumn("DataMax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataMax)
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
            Me.columnImports = New Global.System.Data.DataColumn("Imports", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me.columnImports.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "ImportsColumn")
            Me.columnImports.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnImports")
            Me.columnImports.ExtendedProperties.Add("Generator_UserColumnName", "Imports")
            MyBase.Columns.Add(Me.columnImports)
            Me.columnIdEmpresa = New Global.System.Data.DataColumn("IdEmpresa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdEmpresa)
            Me.columnDescriptiu = New Global.System.Data.DataColumn("Descriptiu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescriptiu)
            Me.columnPeriode = New Global.System.Data.DataColumn("Periode", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPeriode)
            Me.columnTipus = New Global.System.Data.DataColumn("Tipus", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipus)
            Me.columnQuantitatMesos = New Global.System.Data.DataColumn("QuantitatMesos", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuantitatMesos)
            Me.columnCuotaMensual = New Global.System.Data.DataColumn("CuotaMensual", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCuotaMensual)
            Me.columnDataCompra = New Global.System.Data.DataColumn("DataCompra", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataCompra)
            Me.columnValor = New Global.System.Data.DataColumn("Valor", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValor)
            Me.columnImportCompra = New Global.System.Data.DataColumn("ImportCompra", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImportCompra)
            Me.columnCompteAmortitzacio = New Global.System.Data.DataColumn("CompteAmortitzacio", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompteAmortitzacio)
            Me.columnDescCompteAmortitzacio = New Global.System.Data.DataColumn("DescCompteAmortitzacio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescCompteAmortitzacio)
            Me.columnCompteImmobilitzat = New Global.System.Data.DataColumn("CompteImmobilitzat", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompteImmobilitzat)
            Me.columnDescCompteImmobilitzat = New Global.System.Data.DataColumn("DescCompteImmobilitzat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescCompteImmobilitzat)
            Me.columnParada = New Global.System.Data.DataColumn("Parada", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParada)
            Me.columnComentari = New Global.System.Data.DataColumn("Comentari", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComentari)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnNumAmortitzacio.AllowDBNull = false
            Me.columnDates.MaxLength = 51
            Me.columnDataMax.MaxLength = 51
            Me.columnMoneda.MaxLength = 11
            Me.columnCompte.MaxLength = 9
            Me.columnClau.MaxLength = 5
            Me.columnVenciment.MaxLength = 51
            Me.columnEstatOperacio.MaxLength = 10
            Me.columnUsuari.MaxLength = 51
            Me.columnNomExercici.MaxLength = 51
            Me.columnCentreCost.MaxLength = 46
            Me.columnid.AutoIncrement = true
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
            Me.columnConcepte.MaxLength = 51
            Me.columnConciliat.MaxLength = 2
            Me.columnDescCompte.MaxLength = 51
            Me.columnDescriptiu.MaxLength = 51
            Me.columnDescCompteAmortitzacio.MaxLength = 56
            Me.columnDescCompteImmobilitzat.MaxLength = 50
            Me.columnParada.DefaultValue = CType(0,Short)
            Me.columnComentari.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewAmortitzacionsRow() As AmortitzacionsRow
            Return CType(Me.NewRow,AmortitzacionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AmortitzacionsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AmortitzacionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AmortitzacionsRowChangedEvent) Is Nothing) Then
                RaiseEvent AmortitzacionsRowChanged(Me, New AmortitzacionsRowChangeEvent(CType(e.Row,AmortitzacionsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AmortitzacionsRowChangingEvent) Is Nothing) Then
                RaiseEvent AmortitzacionsRowChanging(Me, New AmortitzacionsRowChangeEvent(CType(e.Row,AmortitzacionsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AmortitzacionsRowDeletedEvent) Is Nothing) Then
                RaiseEvent AmortitzacionsRowDeleted(Me, New AmortitzacionsRowChangeEvent(CType(e.Row,AmortitzacionsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AmortitzacionsRowDeletingEvent) Is Nothing) Then
                RaiseEvent AmortitzacionsRowDeleting(Me, New AmortitzacionsRowChangeEvent(CType(e.Row,AmortitzacionsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveAmortitzacionsRow(ByVal row As AmortitzacionsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSVerificarBD = New DSVerificarBD()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "AmortitzacionsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class MajorDataTable
        Inherits Global.System.Data.TypedTableBase(Of MajorRow)
        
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Major"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OperacioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOperacio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ApuntColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnApunt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DatesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDates
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MonedaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoneda
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CanviColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCanvi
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
        Public ReadOnly Property ClauColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClau
            End Get
        End Property
        
    End Class
    
End Class
