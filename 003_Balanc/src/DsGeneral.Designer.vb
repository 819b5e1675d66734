Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DsGeneral"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DsGeneral
    Inherits Global.System.Data.DataSet
    
    Private tableDiari As DiariDataTable
    
    Private tableEmpreses As EmpresesDataTable
    
    Private tableVenciment As VencimentDataTable
    
    Private tableImpressioBalanc As ImpressioBalancDataTable
    
    Private tableBalanc As BalancDataTable
    
    Private tableBalanc1 As Balanc1DataTable
    
    Private tableMajor As MajorDataTable
    
    Private tablePlacompte As PlacompteDataTable
    
    Private tableConceptes As ConceptesDataTable
    
    Private tableDivises As DivisesDataTable
    
    Private tableConfiguracio As ConfiguracioDataTable
    
    Private tableCentreCostos As CentreCostosDataTable
    
    Private tableImpressioBalanc2 As ImpressioBalanc2DataTable
    
    Private tablePressupost As PressupostDataTable
    
    Private tableBalancActiuPassiu As BalancActiuPassiuDataTable
    
    Private tableBalancAP7 As BalancAP7DataTable
    
    Private tableBalancAP8 As BalancAP8DataTable
    
    Private tableBalancAP9 As BalancAP9DataTable
    
    Private tableAuxImpPress As AuxImpPressDataTable
    
    Private tableImpressioBalanc0 As ImpressioBalanc0DataTable
    
    Private tableImpressioBalanc00 As ImpressioBalanc00DataTable
    
    Private tableAux As AuxDataTable
    
    Private tableBalancAP10 As BalancAP10DataTable
    
    Private tableBalanc805b2 As Balanc805b2DataTable
    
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
        Me.InitExpressions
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
            If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.ExcludeSchema) Then
                Me.InitExpressions
            End If
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Diari")) Is Nothing) Then
                MyBase.Tables.Add(New DiariDataTable(ds.Tables("Diari")))
            End If
            If (Not (ds.Tables("Empreses")) Is Nothing) Then
                MyBase.Tables.Add(New EmpresesDataTable(ds.Tables("Empreses")))
            End If
            If (Not (ds.Tables("Venciment")) Is Nothing) Then
                MyBase.Tables.Add(New VencimentDataTable(ds.Tables("Venciment")))
            End If
            If (Not (ds.Tables("ImpressioBalanc")) Is Nothing) Then
                MyBase.Tables.Add(New ImpressioBalancDataTable(ds.Tables("ImpressioBalanc")))
            End If
            If (Not (ds.Tables("Balanc")) Is Nothing) Then
                MyBase.Tables.Add(New BalancDataTable(ds.Tables("Balanc")))
            End If
            If (Not (ds.Tables("Balanc1")) Is Nothing) Then
                MyBase.Tables.Add(New Balanc1DataTable(ds.Tables("Balanc1")))
            End If
            If (Not (ds.Tables("Major")) Is Nothing) Then
                MyBase.Tables.Add(New MajorDataTable(ds.Tables("Major")))
            End If
            If (Not (ds.Tables("Placompte")) Is Nothing) Then
                MyBase.Tables.Add(New PlacompteDataTable(ds.Tables("Placompte")))
            End If
            If (Not (ds.Tables("Conceptes")) Is Nothing) Then
                MyBase.Tables.Add(New ConceptesDataTable(ds.Tables("Conceptes")))
            End If
            If (Not (ds.Tables("Divises")) Is Nothing) Then
                MyBase.Tables.Add(New DivisesDataTable(ds.Tables("Divises")))
            End If
            If (Not (ds.Tables("Configuracio")) Is Nothing) Then
                MyBase.Tables.Add(New ConfiguracioDataTable(ds.Tables("Configuracio")))
            End If
            If (Not (ds.Tables("CentreCostos")) Is Nothing) Then
                MyBase.Tables.Add(New CentreCostosDataTable(ds.Tables("CentreCostos")))
            End If
            If (Not (ds.Tables("ImpressioBalanc2")) Is Nothing) Then
                MyBase.Tables.Add(New ImpressioBalanc2DataTable(ds.Tables("ImpressioBalanc2")))
            End If
            If (Not (ds.Tables("Pressupost")) Is Nothing) Then
                MyBase.Tables.Add(New PressupostDataTable(ds.Tables("Pressupost")))
            End If
            If (Not (ds.Tables("BalancActiuPassiu")) Is Nothing) Then
                MyBase.Tables.Add(New BalancActiuPassiuDataTable(ds.Tables("BalancActiuPassiu")))
            End If
            If (Not (ds.Tables("BalancAP7")) Is Nothing) Then
                MyBase.Tables.Add(New BalancAP7DataTable(ds.Tables("BalancAP7")))
            End If
            If (Not (ds.Tables("BalancAP8")) Is Nothing) Then
                MyBase.Tables.Add(New BalancAP8DataTable(ds.Tables("BalancAP8")))
            End If
            If (Not (ds.Tables("BalancAP9")) Is Nothing) Then
                MyBase.Tables.Add(New BalancAP9DataTable(ds.Tables("BalancAP9")))
            End If
            If (Not (ds.Tables("AuxImpPress")) Is Nothing) Then
                MyBase.Tables.Add(New AuxImpPressDataTable(ds.Tables("AuxImpPress")))
            End If
            If (Not (ds.Tables("ImpressioBalanc0")) Is Nothing) Then
                MyBase.Tables.Add(New ImpressioBalanc0DataTable(ds.Tables("ImpressioBalanc0")))
            End If
            If (Not (ds.Tables("ImpressioBalanc00")) Is Nothing) Then
                MyBase.Tables.Add(New ImpressioBalanc00DataTable(ds.Tables("ImpressioBalanc00")))
            End If
            If (Not (ds.Tables("Aux")) Is Nothing) Then
                MyBase.Tables.Add(New AuxDataTable(ds.Tables("Aux")))
            End If
            If (Not (ds.Tables("BalancAP10")) Is Nothing) Then
                MyBase.Tables.Add(New BalancAP10DataTable(ds.Tables("BalancAP10")))
            End If
            If (Not (ds.Tables("Balanc805b2")) Is Nothing) Then
                MyBase.Tables.Add(New Balanc805b2DataTable(ds.Tables("Balanc805b2")))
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
            Me.InitExpressions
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
    Public ReadOnly Property Diari() As DiariDataTable
        Get
            Return Me.tableDiari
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
    Public ReadOnly Property Venciment() As VencimentDataTable
        Get
            Return Me.tableVenciment
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ImpressioBalanc() As ImpressioBalancDataTable
        Get
            Return Me.tableImpressioBalanc
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Balanc() As BalancDataTable
        Get
            Return Me.tableBalanc
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Balanc1() As Balanc1DataTable
        Get
            Return Me.tableBalanc1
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
    Public ReadOnly Property Placompte() As PlacompteDataTable
        Get
            Return Me.tablePlacompte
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
    Public ReadOnly Property Divises() As DivisesDataTable
        Get
            Return Me.tableDivises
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
    Public ReadOnly Property CentreCostos() As CentreCostosDataTable
        Get
            Return Me.tableCentreCostos
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ImpressioBalanc2() As ImpressioBalanc2DataTable
        Get
            Return Me.tableImpressioBalanc2
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Pressupost() As PressupostDataTable
        Get
            Return Me.tablePressupost
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BalancActiuPassiu() As BalancActiuPassiuDataTable
        Get
            Return Me.tableBalancActiuPassiu
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BalancAP7() As BalancAP7DataTable
        Get
            Return Me.tableBalancAP7
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BalancAP8() As BalancAP8DataTable
        Get
            Return Me.tableBalancAP8
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BalancAP9() As BalancAP9DataTable
        Get
            Return Me.tableBalancAP9
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AuxImpPress() As AuxImpPressDataTable
        Get
            Return Me.tableAuxImpPress
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ImpressioBalanc0() As ImpressioBalanc0DataTable
        Get
            Return Me.tableImpressioBalanc0
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ImpressioBalanc00() As ImpressioBalanc00DataTable
        Get
            Return Me.tableImpressioBalanc00
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Aux() As AuxDataTable
        Get
            Return Me.tableAux
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BalancAP10() As BalancAP10DataTable
        Get
            Return Me.tableBalancAP10
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Balanc805b2() As Balanc805b2DataTable
        Get
            Return Me.tableBalanc805b2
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
        Dim cln As DsGeneral = CType(MyBase.Clone,DsGeneral)
        cln.InitVars
        cln.InitExpressions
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
            If (Not (ds.Tables("Diari")) Is Nothing) Then
                MyBase.Tables.Add(New DiariDataTable(ds.Tables("Diari")))
            End If
            If (Not (ds.Tables("Empreses")) Is Nothing) Then
                MyBase.Tables.Add(New EmpresesDataTable(ds.Tables("Empreses")))
            End If
            If (Not (ds.Tables("Venciment")) Is Nothing) Then
                MyBase.Tables.Add(New VencimentDataTable(ds.Tables("Venciment")))
            End If
            If (Not (ds.Tables("ImpressioBalanc")) Is Nothing) Then
                MyBase.Tables.Add(New ImpressioBalancDataTable(ds.Tables("ImpressioBalanc")))
            End If
            If (Not (ds.Tables("Balanc")) Is Nothing) Then
                MyBase.Tables.Add(New BalancDataTable(ds.Tables("Balanc")))
            End If
            If (Not (ds.Tables("Balanc1")) Is Nothing) Then
                MyBase.Tables.Add(New Balanc1DataTable(ds.Tables("Balanc1")))
            End If
            If (Not (ds.Tables("Major")) Is Nothing) Then
                MyBase.Tables.Add(New MajorDataTable(ds.Tables("Major")))
            End If
            If (Not (ds.Tables("Placompte")) Is Nothing) Then
                MyBase.Tables.Add(New PlacompteDataTable(ds.Tables("Placompte")))
            End If
            If (Not (ds.Tables("Conceptes")) Is Nothing) Then
                MyBase.Tables.Add(New ConceptesDataTable(ds.Tables("Conceptes")))
            End If
            If (Not (ds.Tables("Divises")) Is Nothing) Then
                MyBase.Tables.Add(New DivisesDataTable(ds.Tables("Divises")))
            End If
            If (Not (ds.Tables("Configuracio")) Is Nothing) Then
                MyBase.Tables.Add(New ConfiguracioDataTable(ds.Tables("Configuracio")))
            End If
            If (Not (ds.Tables("CentreCostos")) Is Nothing) Then
                MyBase.Tables.Add(New CentreCostosDataTable(ds.Tables("CentreCostos")))
            End If
            If (Not (ds.Tables("ImpressioBalanc2")) Is Nothing) Then
                MyBase.Tables.Add(New ImpressioBalanc2DataTable(ds.Tables("ImpressioBalanc2")))
            End If
            If (Not (ds.Tables("Pressupost")) Is Nothing) Then
                MyBase.Tables.Add(New PressupostDataTable(ds.Tables("Pressupost")))
            End If
            If (Not (ds.Tables("BalancActiuPassiu")) Is Nothing) Then
                MyBase.Tables.Add(New BalancActiuPassiuDataTable(ds.Tables("BalancActiuPassiu")))
            End If
            If (Not (ds.Tables("BalancAP7")) Is Nothing) Then
                MyBase.Tables.Add(New BalancAP7DataTable(ds.Tables("BalancAP7")))
            End If
            If (Not (ds.Tables("BalancAP8")) Is Nothing) Then
                MyBase.Tables.Add(New BalancAP8DataTable(ds.Tables("BalancAP8")))
            End If
            If (Not (ds.Tables("BalancAP9")) Is Nothing) Then
                MyBase.Tables.Add(New BalancAP9DataTable(ds.Tables("BalancAP9")))
            End If
            If (Not (ds.Tables("AuxImpPress")) Is Nothing) Then
                MyBase.Tables.Add(New AuxImpPressDataTable(ds.Tables("AuxImpPress")))
            End If
            If (Not (ds.Tables("ImpressioBalanc0")) Is Nothing) Then
                MyBase.Tables.Add(New ImpressioBalanc0DataTable(ds.Tables("ImpressioBalanc0")))
            End If
            If (Not (ds.Tables("ImpressioBalanc00")) Is Nothing) Then
                MyBase.Tables.Add(New ImpressioBalanc00DataTable(ds.Tables("ImpressioBalanc00")))
            End If
            If (Not (ds.Tables("Aux")) Is Nothing) Then
                MyBase.Tables.Add(New AuxDataTable(ds.Tables("Aux")))
            End If
            If (Not (ds.Tables("BalancAP10")) Is Nothing) Then
                MyBase.Tables.Add(New BalancAP10DataTable(ds.Tables("BalancAP10")))
            End If
            If (Not (ds.Tables("Balanc805b2")) Is Nothing) Then
                MyBase.Tables.Add(New Balanc805b2DataTable(ds.Tables("Balanc805b2")))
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
    
End Class
