'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DsDades"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DsDades
    Inherits Global.System.Data.DataSet
    
    Private tableDivises As DivisesDataTable
    
    Private tablePlaCompte As PlaCompteDataTable
    
    Private tableConceptes As ConceptesDataTable
    
    Private tableDiaris As DiarisDataTable
    
    Private tableMajor As MajorDataTable
    
    Private tableMajorTemp As MajorTempDataTable
    
    Private tableCompteMajor As CompteMajorDataTable
    
    Private tablePunteigBancXml As PunteigBancXmlDataTable
    
    Private tableResumPunteigBanc As ResumPunteigBancDataTable
    
    Private tableTotalCompteSaldoMes As TotalCompteSaldoMesDataTable
    
    Private tableTotalCompteSaldo As TotalCompteSaldoDataTable
    
    Private tableMajorOperacio0 As MajorOperacio0DataTable
    
    Private tableConfiguracio As ConfiguracioDataTable
    
    Private tableCentreCost As CentreCostDataTable
    
    Private tableMoneda As MonedaDataTable
    
    Private tableMajorAux As MajorAuxDataTable
    
    Private tableImpost As ImpostDataTable
    
    Private tableExerciciAnt As ExerciciAntDataTable
    
    Private tableMajorConcil As MajorConcilDataTable
    
    Private tableComptesConcil As ComptesConcilDataTable
    
    Private tableResumIGI As ResumIGIDataTable
    
    Private tableResumIGICompte As ResumIGICompteDataTable
    
    Private tableTotalsResumIGI As TotalsResumIGIDataTable
    
    Private tableEmpreses As EmpresesDataTable
    
    Private tableBancs As BancsDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Divises")) Is Nothing) Then
                MyBase.Tables.Add(New DivisesDataTable(ds.Tables("Divises")))
            End If
            If (Not (ds.Tables("PlaCompte")) Is Nothing) Then
                MyBase.Tables.Add(New PlaCompteDataTable(ds.Tables("PlaCompte")))
            End If
            If (Not (ds.Tables("Conceptes")) Is Nothing) Then
                MyBase.Tables.Add(New ConceptesDataTable(ds.Tables("Conceptes")))
            End If
            If (Not (ds.Tables("Diaris")) Is Nothing) Then
                MyBase.Tables.Add(New DiarisDataTable(ds.Tables("Diaris")))
            End If
            If (Not (ds.Tables("Major")) Is Nothing) Then
                MyBase.Tables.Add(New MajorDataTable(ds.Tables("Major")))
            End If
            If (Not (ds.Tables("MajorTemp")) Is Nothing) Then
                MyBase.Tables.Add(New MajorTempDataTable(ds.Tables("MajorTemp")))
            End If
            If (Not (ds.Tables("CompteMajor")) Is Nothing) Then
                MyBase.Tables.Add(New CompteMajorDataTable(ds.Tables("CompteMajor")))
            End If
            If (Not (ds.Tables("PunteigBancXml")) Is Nothing) Then
                MyBase.Tables.Add(New PunteigBancXmlDataTable(ds.Tables("PunteigBancXml")))
            End If
            If (Not (ds.Tables("ResumPunteigBanc")) Is Nothing) Then
                MyBase.Tables.Add(New ResumPunteigBancDataTable(ds.Tables("ResumPunteigBanc")))
            End If
            If (Not (ds.Tables("TotalCompteSaldoMes")) Is Nothing) Then
                MyBase.Tables.Add(New TotalCompteSaldoMesDataTable(ds.Tables("TotalCompteSaldoMes")))
            End If
            If (Not (ds.Tables("TotalCompteSaldo")) Is Nothing) Then
                MyBase.Tables.Add(New TotalCompteSaldoDataTable(ds.Tables("TotalCompteSaldo")))
            End If
            If (Not (ds.Tables("MajorOperacio0")) Is Nothing) Then
                MyBase.Tables.Add(New MajorOperacio0DataTable(ds.Tables("MajorOperacio0")))
            End If
            If (Not (ds.Tables("Configuracio")) Is Nothing) Then
                MyBase.Tables.Add(New ConfiguracioDataTable(ds.Tables("Configuracio")))
            End If
            If (Not (ds.Tables("CentreCost")) Is Nothing) Then
                MyBase.Tables.Add(New CentreCostDataTable(ds.Tables("CentreCost")))
            End If
            If (Not (ds.Tables("Moneda")) Is Nothing) Then
                MyBase.Tables.Add(New MonedaDataTable(ds.Tables("Moneda")))
            End If
            If (Not (ds.Tables("MajorAux")) Is Nothing) Then
                MyBase.Tables.Add(New MajorAuxDataTable(ds.Tables("MajorAux")))
            End If
            If (Not (ds.Tables("Impost")) Is Nothing) Then
                MyBase.Tables.Add(New ImpostDataTable(ds.Tables("Impost")))
            End If
            If (Not (ds.Tables("ExerciciAnt")) Is Nothing) Then
                MyBase.Tables.Add(New ExerciciAntDataTable(ds.Tables("ExerciciAnt")))
            End If
            If (Not (ds.Tables("MajorConcil")) Is Nothing) Then
                MyBase.Tables.Add(New MajorConcilDataTable(ds.Tables("MajorConcil")))
            End If
            If (Not (ds.Tables("ComptesConcil")) Is Nothing) Then
                MyBase.Tables.Add(New ComptesConcilDataTable(ds.Tables("ComptesConcil")))
            End If
            If (Not (ds.Tables("ResumIGI")) Is Nothing) Then
                MyBase.Tables.Add(New ResumIGIDataTable(ds.Tables("ResumIGI")))
            End If
            If (Not (ds.Tables("ResumIGICompte")) Is Nothing) Then
                MyBase.Tables.Add(New ResumIGICompteDataTable(ds.Tables("ResumIGICompte")))
            End If
            If (Not (ds.Tables("TotalsResumIGI")) Is Nothing) Then
                MyBase.Tables.Add(New TotalsResumIGIDataTable(ds.Tables("TotalsResumIGI")))
            End If
            If (Not (ds.Tables("Empreses")) Is Nothing) Then
                MyBase.Tables.Add(New EmpresesDataTable(ds.Tables("Empreses")))
            End If
            If (Not (ds.Tables("Bancs")) Is Nothing) Then
                MyBase.Tables.Add(New BancsDataTable(ds.Tables("Bancs")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Divises() As DivisesDataTable
        Get
            Return Me.tableDivises
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PlaCompte() As PlaCompteDataTable
        Get
            Return Me.tablePlaCompte
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Conceptes() As ConceptesDataTable
        Get
            Return Me.tableConceptes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Diaris() As DiarisDataTable
        Get
            Return Me.tableDiaris
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Major() As MajorDataTable
        Get
            Return Me.tableMajor
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MajorTemp() As MajorTempDataTable
        Get
            Return Me.tableMajorTemp
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CompteMajor() As CompteMajorDataTable
        Get
            Return Me.tableCompteMajor
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PunteigBancXml() As PunteigBancXmlDataTable
        Get
            Return Me.tablePunteigBancXml
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ResumPunteigBanc() As ResumPunteigBancDataTable
        Get
            Return Me.tableResumPunteigBanc
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TotalCompteSaldoMes() As TotalCompteSaldoMesDataTable
        Get
            Return Me.tableTotalCompteSaldoMes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TotalCompteSaldo() As TotalCompteSaldoDataTable
        Get
            Return Me.tableTotalCompteSaldo
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MajorOperacio0() As MajorOperacio0DataTable
        Get
            Return Me.tableMajorOperacio0
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Configuracio() As ConfiguracioDataTable
        Get
            Return Me.tableConfiguracio
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CentreCost() As CentreCostDataTable
        Get
            Return Me.tableCentreCost
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Moneda() As MonedaDataTable
        Get
            Return Me.tableMoneda
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MajorAux() As MajorAuxDataTable
        Get
            Return Me.tableMajorAux
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Impost() As ImpostDataTable
        Get
            Return Me.tableImpost
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ExerciciAnt() As ExerciciAntDataTable
        Get
            Return Me.tableExerciciAnt
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MajorConcil() As MajorConcilDataTable
        Get
            Return Me.tableMajorConcil
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ComptesConcil() As ComptesConcilDataTable
        Get
            Return Me.tableComptesConcil
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ResumIGI() As ResumIGIDataTable
        Get
            Return Me.tableResumIGI
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ResumIGICompte() As ResumIGICompteDataTable
        Get
            Return Me.tableResumIGICompte
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TotalsResumIGI() As TotalsResumIGIDataTable
        Get
            Return Me.tableTotalsResumIGI
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Empreses() As EmpresesDataTable
        Get
            Return Me.tableEmpreses
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Bancs() As BancsDataTable
        Get
            Return Me.tableBancs
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DsDades = CType(MyBase.Clone,DsDades)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Divises")) Is Nothing) Then
                MyBase.Tables.Add(New DivisesDataTable(ds.Tables("Divises")))
            End If
            If (Not (ds.Tables("PlaCompte")) Is Nothing) Then
                MyBase.Tables.Add(New PlaCompteDataTable(ds.Tables("PlaCompte")))
            End If
            If (Not (ds.Tables("Conceptes")) Is Nothing) Then
                MyBase.Tables.Add(New ConceptesDataTable(ds.Tables("Conceptes")))
            End If
            If (Not (ds.Tables("Diaris")) Is Nothing) Then
                MyBase.Tables.Add(New DiarisDataTable(ds.Tables("Diaris")))
            End If
            If (Not (ds.Tables("Major")) Is Nothing) Then
                MyBase.Tables.Add(New MajorDataTable(ds.Tables("Major")))
            End If
            If (Not (ds.Tables("MajorTemp")) Is Nothing) Then
                MyBase.Tables.Add(New MajorTempDataTable(ds.Tables("MajorTemp")))
            End If
            If (Not (ds.Tables("CompteMajor")) Is Nothing) Then
                MyBase.Tables.Add(New CompteMajorDataTable(ds.Tables("CompteMajor")))
            End If
            If (Not (ds.Tables("PunteigBancXml")) Is Nothing) Then
                MyBase.Tables.Add(New PunteigBancXmlDataTable(ds.Tables("PunteigBancXml")))
            End If
            If (Not (ds.Tables("ResumPunteigBanc")) Is Nothing) Then
                MyBase.Tables.Add(New ResumPunteigBancDataTable(ds.Tables("ResumPunteigBanc")))
            End If
            If (Not (ds.Tables("TotalCompteSaldoMes")) Is Nothing) Then
                MyBase.Tables.Add(New TotalCompteSaldoMesDataTable(ds.Tables("TotalCompteSaldoMes")))
            End If
            If (Not (ds.Tables("TotalCompteSaldo")) Is Nothing) Then
                MyBase.Tables.Add(New TotalCompteSaldoDataTable(ds.Tables("TotalCompteSaldo")))
            End If
            If (Not (ds.Tables("MajorOperacio0")) Is Nothing) Then
                MyBase.Tables.Add(New MajorOperacio0DataTable(ds.Tables("MajorOperacio0")))
            End If
            If (Not (ds.Tables("Configuracio")) Is Nothing) Then
                MyBase.Tables.Add(New ConfiguracioDataTable(ds.Tables("Configuracio")))
            End If
            If (Not (ds.Tables("CentreCost")) Is Nothing) Then
                MyBase.Tables.Add(New CentreCostDataTable(ds.Tables("CentreCost")))
            End If
            If (Not (ds.Tables("Moneda")) Is Nothing) Then
                MyBase.Tables.Add(New MonedaDataTable(ds.Tables("Moneda")))
            End If
            If (Not (ds.Tables("MajorAux")) Is Nothing) Then
                MyBase.Tables.Add(New MajorAuxDataTable(ds.Tables("MajorAux")))
            End If
            If (Not (ds.Tables("Impost")) Is Nothing) Then
                MyBase.Tables.Add(New ImpostDataTable(ds.Tables("Impost")))
            End If
            If (Not (ds.Tables("ExerciciAnt")) Is Nothing) Then
                MyBase.Tables.Add(New ExerciciAntDataTable(ds.Tables("ExerciciAnt")))
            End If
            If (Not (ds.Tables("MajorConcil")) Is Nothing) Then
                MyBase.Tables.Add(New MajorConcilDataTable(ds.Tables("MajorConcil")))
            End If
            If (Not (ds.Tables("ComptesConcil")) Is Nothing) Then
                MyBase.Tables.Add(New ComptesConcilDataTable(ds.Tables("ComptesConcil")))
            End If
            If (Not (ds.Tables("ResumIGI")) Is Nothing) Then
                MyBase.Tables.Add(New ResumIGIDataTable(ds.Tables("ResumIGI")))
            End If
            If (Not (ds.Tables("ResumIGICompte")) Is Nothing) Then
                MyBase.Tables.Add(New ResumIGICompteDataTable(ds.Tables("ResumIGICompte")))
            End If
            If (Not (ds.Tables("TotalsResumIGI")) Is Nothing) Then
                MyBase.Tables.Add(New TotalsResumIGIDataTable(ds.Tables("TotalsResumIGI")))
            End If
            If (Not (ds.Tables("Empreses")) Is Nothing) Then
                MyBase.Tables.Add(New EmpresesDataTable(ds.Tables("Empreses")))
            End If
            If (Not (ds.Tables("Bancs")) Is Nothing) Then
                MyBase.Tables.Add(New BancsDataTable(ds.Tables("Bancs")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
End Class
