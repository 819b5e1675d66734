'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DSVerificarBD"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DSVerificarBD
    Inherits Global.System.Data.DataSet
    
    Private tableBalanc As BalancDataTable
    
    Private tableBancs As BancsDataTable
    
    Private tableCentreCostos As CentreCostosDataTable
    
    Private tableConcepte As ConcepteDataTable
    
    Private tableConfiguracio As ConfiguracioDataTable
    
    Private tableDiari As DiariDataTable
    
    Private tableEmpresaUsuari As EmpresaUsuariDataTable
    
    Private tableEmpreses As EmpresesDataTable
    
    Private tableExercicis As ExercicisDataTable
    
    Private tableFitxersOperacions As FitxersOperacionsDataTable
    
    Private tableMarcaAmortitzacions As MarcaAmortitzacionsDataTable
    
    Private tableMarcaOpePredefi As MarcaOpePredefiDataTable
    
    Private tableMoneda As MonedaDataTable
    
    Private tableOpcionsMenu As OpcionsMenuDataTable
    
    Private tableOpePredefi As OpePredefiDataTable
    
    Private tablePaissos As PaissosDataTable
    
    Private tablePlaCompte As PlaCompteDataTable
    
    Private tablePoblacions As PoblacionsDataTable
    
    Private tableProvincies As ProvinciesDataTable
    
    Private tableUsuaris As UsuarisDataTable
    
    Private tableVenciment As VencimentDataTable
    
    Private tableAmortitzacions As AmortitzacionsDataTable
    
    Private tableMajor As MajorDataTable
    
    Private tablePressupost As PressupostDataTable
    
    Private tableMenuEmpresaUsuari As MenuEmpresaUsuariDataTable
    
    Private tablePeriodes As PeriodesDataTable
    
    Private tableBalanc805a1 As Balanc805a1DataTable
    
    Private tableBalancAP9 As BalancAP9DataTable
    
    Private tableImpost As ImpostDataTable
    
    Private tableComptesMalConciliats As ComptesMalConciliatsDataTable
    
    Private tableCoherenciaIGI As CoherenciaIGIDataTable
    
    Private tableBalancAP10 As BalancAP10DataTable
    
    Private tableBalanc805a2 As Balanc805a2DataTable
    
    Private tableBalanc805a4 As Balanc805a4DataTable
    
    Private tableBalanc805b1 As Balanc805b1DataTable
    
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
            If (Not (ds.Tables("Balanc")) Is Nothing) Then
                MyBase.Tables.Add(New BalancDataTable(ds.Tables("Balanc")))
            End If
            If (Not (ds.Tables("Bancs")) Is Nothing) Then
                MyBase.Tables.Add(New BancsDataTable(ds.Tables("Bancs")))
            End If
            If (Not (ds.Tables("CentreCostos")) Is Nothing) Then
                MyBase.Tables.Add(New CentreCostosDataTable(ds.Tables("CentreCostos")))
            End If
            If (Not (ds.Tables("Concepte")) Is Nothing) Then
                MyBase.Tables.Add(New ConcepteDataTable(ds.Tables("Concepte")))
            End If
            If (Not (ds.Tables("Configuracio")) Is Nothing) Then
                MyBase.Tables.Add(New ConfiguracioDataTable(ds.Tables("Configuracio")))
            End If
            If (Not (ds.Tables("Diari")) Is Nothing) Then
                MyBase.Tables.Add(New DiariDataTable(ds.Tables("Diari")))
            End If
            If (Not (ds.Tables("EmpresaUsuari")) Is Nothing) Then
                MyBase.Tables.Add(New EmpresaUsuariDataTable(ds.Tables("EmpresaUsuari")))
            End If
            If (Not (ds.Tables("Empreses")) Is Nothing) Then
                MyBase.Tables.Add(New EmpresesDataTable(ds.Tables("Empreses")))
            End If
            If (Not (ds.Tables("Exercicis")) Is Nothing) Then
                MyBase.Tables.Add(New ExercicisDataTable(ds.Tables("Exercicis")))
            End If
            If (Not (ds.Tables("FitxersOperacions")) Is Nothing) Then
                MyBase.Tables.Add(New FitxersOperacionsDataTable(ds.Tables("FitxersOperacions")))
            End If
            If (Not (ds.Tables("MarcaAmortitzacions")) Is Nothing) Then
                MyBase.Tables.Add(New MarcaAmortitzacionsDataTable(ds.Tables("MarcaAmortitzacions")))
            End If
            If (Not (ds.Tables("MarcaOpePredefi")) Is Nothing) Then
                MyBase.Tables.Add(New MarcaOpePredefiDataTable(ds.Tables("MarcaOpePredefi")))
            End If
            If (Not (ds.Tables("Moneda")) Is Nothing) Then
                MyBase.Tables.Add(New MonedaDataTable(ds.Tables("Moneda")))
            End If
            If (Not (ds.Tables("OpcionsMenu")) Is Nothing) Then
                MyBase.Tables.Add(New OpcionsMenuDataTable(ds.Tables("OpcionsMenu")))
            End If
            If (Not (ds.Tables("OpePredefi")) Is Nothing) Then
                MyBase.Tables.Add(New OpePredefiDataTable(ds.Tables("OpePredefi")))
            End If
            If (Not (ds.Tables("Paissos")) Is Nothing) Then
                MyBase.Tables.Add(New PaissosDataTable(ds.Tables("Paissos")))
            End If
            If (Not (ds.Tables("PlaCompte")) Is Nothing) Then
                MyBase.Tables.Add(New PlaCompteDataTable(ds.Tables("PlaCompte")))
            End If
            If (Not (ds.Tables("Poblacions")) Is Nothing) Then
                MyBase.Tables.Add(New PoblacionsDataTable(ds.Tables("Poblacions")))
            End If
            If (Not (ds.Tables("Provincies")) Is Nothing) Then
                MyBase.Tables.Add(New ProvinciesDataTable(ds.Tables("Provincies")))
            End If
            If (Not (ds.Tables("Usuaris")) Is Nothing) Then
                MyBase.Tables.Add(New UsuarisDataTable(ds.Tables("Usuaris")))
            End If
            If (Not (ds.Tables("Venciment")) Is Nothing) Then
                MyBase.Tables.Add(New VencimentDataTable(ds.Tables("Venciment")))
            End If
            If (Not (ds.Tables("Amortitzacions")) Is Nothing) Then
                MyBase.Tables.Add(New AmortitzacionsDataTable(ds.Tables("Amortitzacions")))
            End If
            If (Not (ds.Tables("Major")) Is Nothing) Then
                MyBase.Tables.Add(New MajorDataTable(ds.Tables("Major")))
            End If
            If (Not (ds.Tables("Pressupost")) Is Nothing) Then
                MyBase.Tables.Add(New PressupostDataTable(ds.Tables("Pressupost")))
            End If
            If (Not (ds.Tables("MenuEmpresaUsuari")) Is Nothing) Then
                MyBase.Tables.Add(New MenuEmpresaUsuariDataTable(ds.Tables("MenuEmpresaUsuari")))
            End If
            If (Not (ds.Tables("Periodes")) Is Nothing) Then
                MyBase.Tables.Add(New PeriodesDataTable(ds.Tables("Periodes")))
            End If
            If (Not (ds.Tables("Balanc805a1")) Is Nothing) Then
                MyBase.Tables.Add(New Balanc805a1DataTable(ds.Tables("Balanc805a1")))
            End If
            If (Not (ds.Tables("BalancAP9")) Is Nothing) Then
                MyBase.Tables.Add(New BalancAP9DataTable(ds.Tables("BalancAP9")))
            End If
            If (Not (ds.Tables("Impost")) Is Nothing) Then
                MyBase.Tables.Add(New ImpostDataTable(ds.Tables("Impost")))
            End If
            If (Not (ds.Tables("ComptesMalConciliats")) Is Nothing) Then
                MyBase.Tables.Add(New ComptesMalConciliatsDataTable(ds.Tables("ComptesMalConciliats")))
            End If
            If (Not (ds.Tables("CoherenciaIGI")) Is Nothing) Then
                MyBase.Tables.Add(New CoherenciaIGIDataTable(ds.Tables("CoherenciaIGI")))
            End If
            If (Not (ds.Tables("BalancAP10")) Is Nothing) Then
                MyBase.Tables.Add(New BalancAP10DataTable(ds.Tables("BalancAP10")))
            End If
            If (Not (ds.Tables("Balanc805a2")) Is Nothing) Then
                MyBase.Tables.Add(New Balanc805a2DataTable(ds.Tables("Balanc805a2")))
            End If
            If (Not (ds.Tables("Balanc805a4")) Is Nothing) Then
                MyBase.Tables.Add(New Balanc805a4DataTable(ds.Tables("Balanc805a4")))
            End If
            If (Not (ds.Tables("Balanc805b1")) Is Nothing) Then
                MyBase.Tables.Add(New Balanc805b1DataTable(ds.Tables("Balanc805b1")))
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
    Public ReadOnly Property Balanc() As BalancDataTable
        Get
            Return Me.tableBalanc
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
    Public ReadOnly Property Concepte() As ConcepteDataTable
        Get
            Return Me.tableConcepte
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
    Public ReadOnly Property Diari() As DiariDataTable
        Get
            Return Me.tableDiari
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property EmpresaUsuari() As EmpresaUsuariDataTable
        Get
            Return Me.tableEmpresaUsuari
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
    Public ReadOnly Property Exercicis() As ExercicisDataTable
        Get
            Return Me.tableExercicis
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FitxersOperacions() As FitxersOperacionsDataTable
        Get
            Return Me.tableFitxersOperacions
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MarcaAmortitzacions() As MarcaAmortitzacionsDataTable
        Get
            Return Me.tableMarcaAmortitzacions
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MarcaOpePredefi() As MarcaOpePredefiDataTable
        Get
            Return Me.tableMarcaOpePredefi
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
    Public ReadOnly Property OpcionsMenu() As OpcionsMenuDataTable
        Get
            Return Me.tableOpcionsMenu
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property OpePredefi() As OpePredefiDataTable
        Get
            Return Me.tableOpePredefi
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Paissos() As PaissosDataTable
        Get
            Return Me.tablePaissos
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
    Public ReadOnly Property Poblacions() As PoblacionsDataTable
        Get
            Return Me.tablePoblacions
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Provincies() As ProvinciesDataTable
        Get
            Return Me.tableProvincies
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Usuaris() As UsuarisDataTable
        Get
            Return Me.tableUsuaris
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
    Public ReadOnly Property Amortitzacions() As AmortitzacionsDataTable
        Get
            Return Me.tableAmortitzacions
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
    Public ReadOnly Property Pressupost() As PressupostDataTable
        Get
            Return Me.tablePressupost
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MenuEmpresaUsuari() As MenuEmpresaUsuariDataTable
        Get
            Return Me.tableMenuEmpresaUsuari
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Periodes() As PeriodesDataTable
        Get
            Return Me.tablePeriodes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Balanc805a1() As Balanc805a1DataTable
        Get
            Return Me.tableBalanc805a1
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
    Public ReadOnly Property Impost() As ImpostDataTable
        Get
            Return Me.tableImpost
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ComptesMalConciliats() As ComptesMalConciliatsDataTable
        Get
            Return Me.tableComptesMalConciliats
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CoherenciaIGI() As CoherenciaIGIDataTable
        Get
            Return Me.tableCoherenciaIGI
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
    Public ReadOnly Property Balanc805a2() As Balanc805a2DataTable
        Get
            Return Me.tableBalanc805a2
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Balanc805a4() As Balanc805a4DataTable
        Get
            Return Me.tableBalanc805a4
        End Get
    End Property
    
End Class
