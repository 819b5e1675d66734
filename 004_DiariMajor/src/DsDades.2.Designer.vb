Partial Public Class DsDades
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableDivises = CType(MyBase.Tables("Divises"),DivisesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDivises) Is Nothing) Then
                Me.tableDivises.InitVars
            End If
        End If
        Me.tablePlaCompte = CType(MyBase.Tables("PlaCompte"),PlaCompteDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePlaCompte) Is Nothing) Then
                Me.tablePlaCompte.InitVars
            End If
        End If
        Me.tableConceptes = CType(MyBase.Tables("Conceptes"),ConceptesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableConceptes) Is Nothing) Then
                Me.tableConceptes.InitVars
            End If
        End If
        Me.tableDiaris = CType(MyBase.Tables("Diaris"),DiarisDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDiaris) Is Nothing) Then
                Me.tableDiaris.InitVars
            End If
        End If
        Me.tableMajor = CType(MyBase.Tables("Major"),MajorDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMajor) Is Nothing) Then
                Me.tableMajor.InitVars
            End If
        End If
        Me.tableMajorTemp = CType(MyBase.Tables("MajorTemp"),MajorTempDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMajorTemp) Is Nothing) Then
                Me.tableMajorTemp.InitVars
            End If
        End If
        Me.tableCompteMajor = CType(MyBase.Tables("CompteMajor"),CompteMajorDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCompteMajor) Is Nothing) Then
                Me.tableCompteMajor.InitVars
            End If
        End If
        Me.tablePunteigBancXml = CType(MyBase.Tables("PunteigBancXml"),PunteigBancXmlDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePunteigBancXml) Is Nothing) Then
                Me.tablePunteigBancXml.InitVars
            End If
        End If
        Me.tableResumPunteigBanc = CType(MyBase.Tables("ResumPunteigBanc"),ResumPunteigBancDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResumPunteigBanc) Is Nothing) Then
                Me.tableResumPunteigBanc.InitVars
            End If
        End If
        Me.tableTotalCompteSaldoMes = CType(MyBase.Tables("TotalCompteSaldoMes"),TotalCompteSaldoMesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTotalCompteSaldoMes) Is Nothing) Then
                Me.tableTotalCompteSaldoMes.InitVars
            End If
        End If
        Me.tableTotalCompteSaldo = CType(MyBase.Tables("TotalCompteSaldo"),TotalCompteSaldoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTotalCompteSaldo) Is Nothing) Then
                Me.tableTotalCompteSaldo.InitVars
            End If
        End If
        Me.tableMajorOperacio0 = CType(MyBase.Tables("MajorOperacio0"),MajorOperacio0DataTable)
        If (initTable = true) Then
            If (Not (Me.tableMajorOperacio0) Is Nothing) Then
                Me.tableMajorOperacio0.InitVars
            End If
        End If
        Me.tableConfiguracio = CType(MyBase.Tables("Configuracio"),ConfiguracioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableConfiguracio) Is Nothing) Then
                Me.tableConfiguracio.InitVars
            End If
        End If
        Me.tableCentreCost = CType(MyBase.Tables("CentreCost"),CentreCostDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCentreCost) Is Nothing) Then
                Me.tableCentreCost.InitVars
            End If
        End If
        Me.tableMoneda = CType(MyBase.Tables("Moneda"),MonedaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMoneda) Is Nothing) Then
                Me.tableMoneda.InitVars
            End If
        End If
        Me.tableMajorAux = CType(MyBase.Tables("MajorAux"),MajorAuxDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMajorAux) Is Nothing) Then
                Me.tableMajorAux.InitVars
            End If
        End If
        Me.tableImpost = CType(MyBase.Tables("Impost"),ImpostDataTable)
        If (initTable = true) Then
            If (Not (Me.tableImpost) Is Nothing) Then
                Me.tableImpost.InitVars
            End If
        End If
        Me.tableExerciciAnt = CType(MyBase.Tables("ExerciciAnt"),ExerciciAntDataTable)
        If (initTable = true) Then
            If (Not (Me.tableExerciciAnt) Is Nothing) Then
                Me.tableExerciciAnt.InitVars
            End If
        End If
        Me.tableMajorConcil = CType(MyBase.Tables("MajorConcil"),MajorConcilDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMajorConcil) Is Nothing) Then
                Me.tableMajorConcil.InitVars
            End If
        End If
        Me.tableComptesConcil = CType(MyBase.Tables("ComptesConcil"),ComptesConcilDataTable)
        If (initTable = true) Then
            If (Not (Me.tableComptesConcil) Is Nothing) Then
                Me.tableComptesConcil.InitVars
            End If
        End If
        Me.tableResumIGI = CType(MyBase.Tables("ResumIGI"),ResumIGIDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResumIGI) Is Nothing) Then
                Me.tableResumIGI.InitVars
            End If
        End If
        Me.tableResumIGICompte = CType(MyBase.Tables("ResumIGICompte"),ResumIGICompteDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResumIGICompte) Is Nothing) Then
                Me.tableResumIGICompte.InitVars
            End If
        End If
        Me.tableTotalsResumIGI = CType(MyBase.Tables("TotalsResumIGI"),TotalsResumIGIDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTotalsResumIGI) Is Nothing) Then
                Me.tableTotalsResumIGI.InitVars
            End If
        End If
        Me.tableEmpreses = CType(MyBase.Tables("Empreses"),EmpresesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEmpreses) Is Nothing) Then
                Me.tableEmpreses.InitVars
            End If
        End If
        Me.tableBancs = CType(MyBase.Tables("Bancs"),BancsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBancs) Is Nothing) Then
                Me.tableBancs.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DsDades"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DsDades.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableDivises = New DivisesDataTable()
        MyBase.Tables.Add(Me.tableDivises)
        Me.tablePlaCompte = New PlaCompteDataTable()
        MyBase.Tables.Add(Me.tablePlaCompte)
        Me.tableConceptes = New ConceptesDataTable()
        MyBase.Tables.Add(Me.tableConceptes)
        Me.tableDiaris = New DiarisDataTable()
        MyBase.Tables.Add(Me.tableDiaris)
        Me.tableMajor = New MajorDataTable()
        MyBase.Tables.Add(Me.tableMajor)
        Me.tableMajorTemp = New MajorTempDataTable()
        MyBase.Tables.Add(Me.tableMajorTemp)
        Me.tableCompteMajor = New CompteMajorDataTable()
        MyBase.Tables.Add(Me.tableCompteMajor)
        Me.tablePunteigBancXml = New PunteigBancXmlDataTable()
        MyBase.Tables.Add(Me.tablePunteigBancXml)
        Me.tableResumPunteigBanc = New ResumPunteigBancDataTable()
        MyBase.Tables.Add(Me.tableResumPunteigBanc)
        Me.tableTotalCompteSaldoMes = New TotalCompteSaldoMesDataTable()
        MyBase.Tables.Add(Me.tableTotalCompteSaldoMes)
        Me.tableTotalCompteSaldo = New TotalCompteSaldoDataTable()
        MyBase.Tables.Add(Me.tableTotalCompteSaldo)
        Me.tableMajorOperacio0 = New MajorOperacio0DataTable()
        MyBase.Tables.Add(Me.tableMajorOperacio0)
        Me.tableConfiguracio = New ConfiguracioDataTable()
        MyBase.Tables.Add(Me.tableConfiguracio)
        Me.tableCentreCost = New CentreCostDataTable()
        MyBase.Tables.Add(Me.tableCentreCost)
        Me.tableMoneda = New MonedaDataTable()
        MyBase.Tables.Add(Me.tableMoneda)
        Me.tableMajorAux = New MajorAuxDataTable()
        MyBase.Tables.Add(Me.tableMajorAux)
        Me.tableImpost = New ImpostDataTable()
        MyBase.Tables.Add(Me.tableImpost)
        Me.tableExerciciAnt = New ExerciciAntDataTable()
        MyBase.Tables.Add(Me.tableExerciciAnt)
        Me.tableMajorConcil = New MajorConcilDataTable()
        MyBase.Tables.Add(Me.tableMajorConcil)
        Me.tableComptesConcil = New ComptesConcilDataTable()
        MyBase.Tables.Add(Me.tableComptesConcil)
        Me.tableResumIGI = New ResumIGIDataTable()
        MyBase.Tables.Add(Me.tableResumIGI)
        Me.tableResumIGICompte = New ResumIGICompteDataTable()
        MyBase.Tables.Add(Me.tableResumIGICompte)
        Me.tableTotalsResumIGI = New TotalsResumIGIDataTable()
        MyBase.Tables.Add(Me.tableTotalsResumIGI)
        Me.tableEmpreses = New EmpresesDataTable()
        MyBase.Tables.Add(Me.tableEmpreses)
        Me.tableBancs = New BancsDataTable()
        MyBase.Tables.Add(Me.tableBancs)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeDivises() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializePlaCompte() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeConceptes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeDiaris() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeMajor() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeMajorTemp() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCompteMajor() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializePunteigBancXml() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeResumPunteigBanc() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTotalCompteSaldoMes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTotalCompteSaldo() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeMajorOperacio0() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeConfiguracio() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCentreCost() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeMoneda() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeMajorAux() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeImpost() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeExerciciAnt() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeMajorConcil() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeComptesConcil() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeResumIGI() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeResumIGICompte() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTotalsResumIGI() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeEmpreses() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeBancs() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DsDades = New DsDades()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DivisesDataTable
        Inherits Global.System.Data.TypedTableBase(Of DivisesRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnSimbol As Global.System.Data.DataColumn
        
        Private columnNomMoneda As Global.System.Data.DataColumn
        
        Private columnValor As Global.System.Data.DataColumn
        
        Private columnDataActuaVal As Global.System.Data.DataColumn
        
        Private columnGeneraDivisa As Global.System.Data.DataColumn
        
        Private columnIdEmpresa As Global.System.Data.DataColumn
        
        Private columnNomExercici As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Divises"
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
        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SimbolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSimbol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NomMonedaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomMoneda
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DataActuaValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataActuaVal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GeneraDivisaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGeneraDivisa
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
        Public ReadOnly Property NomExerciciColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomExercici
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Default Public ReadOnly Property Item(ByVal index As Integer) As DivisesRow
            Get
                Return CType(Me.Rows(index),DivisesRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DivisesRowChanging As DivisesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DivisesRowChanged As DivisesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DivisesRowDeleting As DivisesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DivisesRowDeleted As DivisesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddDivisesRow(ByVal row As DivisesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddDivisesRow(ByVal Simbol As String, ByVal NomMoneda As String, ByVal Valor As Double, ByVal DataActuaVal As Date, ByVal GeneraDivisa As String, ByVal IdEmpresa As Long, ByVal NomExercici As String) As DivisesRow
            Dim rowDivisesRow As DivisesRow = CType(Me.NewRow,DivisesRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Simbol, NomMoneda, Valor, DataActuaVal, GeneraDivisa, IdEmpresa, NomExercici}
            rowDivisesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDivisesRow)
            Return rowDivisesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByid(ByVal id As Long) As DivisesRow
            Return CType(Me.Rows.Find(New Object() {id}),DivisesRow)
        End Function
        
    End Class
    
End Class
