Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
 Global.System.Xml.Serialization.XmlRootAttribute("DsGeneral"), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")> _
Partial Public Class DsGeneral
    Inherits Global.System.Data.DataSet
    
    Private tableUsuaris As UsuarisDataTable
    
    Private tableOpcionsMenu As OpcionsMenuDataTable
    
    Private tableMenuEmpresaUsuari As MenuEmpresaUsuariDataTable
    
    Private tableempresausuari As empresausuariDataTable
    
    Private tableOpcionsMenu1 As OpcionsMenu1DataTable
    
    Private tableEmpreses As EmpresesDataTable
    
    Private tableNivellUsuaris As NivellUsuarisDataTable
    
    Private tableOpcionsMenu2 As OpcionsMenu2DataTable
    
    Private tableConfiguracio As ConfiguracioDataTable
    
    Private relationOpcionsMenu_OpcionsMenu1 As Global.System.Data.DataRelation
    
    Private relationUsuaris_NivellUsuaris As Global.System.Data.DataRelation
    
    Private relationOpcionsMenu1_OpcionsMenu2 As Global.System.Data.DataRelation
    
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
            If (Not (ds.Tables("Usuaris")) Is Nothing) Then
                MyBase.Tables.Add(New UsuarisDataTable(ds.Tables("Usuaris")))
            End If
            If (Not (ds.Tables("OpcionsMenu")) Is Nothing) Then
                MyBase.Tables.Add(New OpcionsMenuDataTable(ds.Tables("OpcionsMenu")))
            End If
            If (Not (ds.Tables("MenuEmpresaUsuari")) Is Nothing) Then
                MyBase.Tables.Add(New MenuEmpresaUsuariDataTable(ds.Tables("MenuEmpresaUsuari")))
            End If
            If (Not (ds.Tables("empresausuari")) Is Nothing) Then
                MyBase.Tables.Add(New empresausuariDataTable(ds.Tables("empresausuari")))
            End If
            If (Not (ds.Tables("OpcionsMenu1")) Is Nothing) Then
                MyBase.Tables.Add(New OpcionsMenu1DataTable(ds.Tables("OpcionsMenu1")))
            End If
            If (Not (ds.Tables("Empreses")) Is Nothing) Then
                MyBase.Tables.Add(New EmpresesDataTable(ds.Tables("Empreses")))
            End If
            If (Not (ds.Tables("NivellUsuaris")) Is Nothing) Then
                MyBase.Tables.Add(New NivellUsuarisDataTable(ds.Tables("NivellUsuaris")))
            End If
            If (Not (ds.Tables("OpcionsMenu2")) Is Nothing) Then
                MyBase.Tables.Add(New OpcionsMenu2DataTable(ds.Tables("OpcionsMenu2")))
            End If
            If (Not (ds.Tables("Configuracio")) Is Nothing) Then
                MyBase.Tables.Add(New ConfiguracioDataTable(ds.Tables("Configuracio")))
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
    Public ReadOnly Property Usuaris() As UsuarisDataTable
        Get
            Return Me.tableUsuaris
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
    Public ReadOnly Property MenuEmpresaUsuari() As MenuEmpresaUsuariDataTable
        Get
            Return Me.tableMenuEmpresaUsuari
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property empresausuari() As empresausuariDataTable
        Get
            Return Me.tableempresausuari
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property OpcionsMenu1() As OpcionsMenu1DataTable
        Get
            Return Me.tableOpcionsMenu1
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
    Public ReadOnly Property NivellUsuaris() As NivellUsuarisDataTable
        Get
            Return Me.tableNivellUsuaris
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property OpcionsMenu2() As OpcionsMenu2DataTable
        Get
            Return Me.tableOpcionsMenu2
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
            If (Not (ds.Tables("Usuaris")) Is Nothing) Then
                MyBase.Tables.Add(New UsuarisDataTable(ds.Tables("Usuaris")))
            End If
            If (Not (ds.Tables("OpcionsMenu")) Is Nothing) Then
                MyBase.Tables.Add(New OpcionsMenuDataTable(ds.Tables("OpcionsMenu")))
            End If
            If (Not (ds.Tables("MenuEmpresaUsuari")) Is Nothing) Then
                MyBase.Tables.Add(New MenuEmpresaUsuariDataTable(ds.Tables("MenuEmpresaUsuari")))
            End If
            If (Not (ds.Tables("empresausuari")) Is Nothing) Then
                MyBase.Tables.Add(New empresausuariDataTable(ds.Tables("empresausuari")))
            End If
            If (Not (ds.Tables("OpcionsMenu1")) Is Nothing) Then
                MyBase.Tables.Add(New OpcionsMenu1DataTable(ds.Tables("OpcionsMenu1")))
            End If
            If (Not (ds.Tables("Empreses")) Is Nothing) Then
                MyBase.Tables.Add(New EmpresesDataTable(ds.Tables("Empreses")))
            End If
            If (Not (ds.Tables("NivellUsuaris")) Is Nothing) Then
                MyBase.Tables.Add(New NivellUsuarisDataTable(ds.Tables("NivellUsuaris")))
            End If
            If (Not (ds.Tables("OpcionsMenu2")) Is Nothing) Then
                MyBase.Tables.Add(New OpcionsMenu2DataTable(ds.Tables("OpcionsMenu2")))
            End If
            If (Not (ds.Tables("Configuracio")) Is Nothing) Then
                MyBase.Tables.Add(New ConfiguracioDataTable(ds.Tables("Configuracio")))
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
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableUsuaris = CType(MyBase.Tables("Usuaris"),UsuarisDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUsuaris) Is Nothing) Then
                Me.tableUsuaris.InitVars
            End If
        End If
        Me.tableOpcionsMenu = CType(MyBase.Tables("OpcionsMenu"),OpcionsMenuDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOpcionsMenu) Is Nothing) Then
                Me.tableOpcionsMenu.InitVars
            End If
        End If
        Me.tableMenuEmpresaUsuari = CType(MyBase.Tables("MenuEmpresaUsuari"),MenuEmpresaUsuariDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMenuEmpresaUsuari) Is Nothing) Then
                Me.tableMenuEmpresaUsuari.InitVars
            End If
        End If
        Me.tableempresausuari = CType(MyBase.Tables("empresausuari"),empresausuariDataTable)
        If (initTable = true) Then
            If (Not (Me.tableempresausuari) Is Nothing) Then
                Me.tableempresausuari.InitVars
            End If
        End If
        Me.tableOpcionsMenu1 = CType(MyBase.Tables("OpcionsMenu1"),OpcionsMenu1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableOpcionsMenu1) Is Nothing) Then
                Me.tableOpcionsMenu1.InitVars
            End If
        End If
        Me.tableEmpreses = CType(MyBase.Tables("Empreses"),EmpresesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEmpreses) Is Nothing) Then
                Me.tableEmpreses.InitVars
            End If
        End If
        Me.tableNivellUsuaris = CType(MyBase.Tables("NivellUsuaris"),NivellUsuarisDataTable)
        If (initTable = true) Then
            If (Not (Me.tableNivellUsuaris) Is Nothing) Then
                Me.tableNivellUsuaris.InitVars
            End If
        End If
        Me.tableOpcionsMenu2 = CType(MyBase.Tables("OpcionsMenu2"),OpcionsMenu2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableOpcionsMenu2) Is Nothing) Then
                Me.tableOpcionsMenu2.InitVars
            End If
        End If
        Me.tableConfiguracio = CType(MyBase.Tables("Configuracio"),ConfiguracioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableConfiguracio) Is Nothing) Then
                Me.tableConfiguracio.InitVars
            End If
        End If
        Me.relationOpcionsMenu_OpcionsMenu1 = Me.Relations("OpcionsMenu_OpcionsMenu1")
        Me.relationUsuaris_NivellUsuaris = Me.Relations("Usuaris_NivellUsuaris")
        Me.relationOpcionsMenu1_OpcionsMenu2 = Me.Relations("OpcionsMenu1_OpcionsMenu2")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DsGeneral"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DsGeneral.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableUsuaris = New UsuarisDataTable()
        MyBase.Tables.Add(Me.tableUsuaris)
        Me.tableOpcionsMenu = New OpcionsMenuDataTable()
        MyBase.Tables.Add(Me.tableOpcionsMenu)
        Me.tableMenuEmpresaUsuari = New MenuEmpresaUsuariDataTable()
        MyBase.Tables.Add(Me.tableMenuEmpresaUsuari)
        Me.tableempresausuari = New empresausuariDataTable()
        MyBase.Tables.Add(Me.tableempresausuari)
        Me.tableOpcionsMenu1 = New OpcionsMenu1DataTable()
        MyBase.Tables.Add(Me.tableOpcionsMenu1)
        Me.tableEmpreses = New EmpresesDataTable()
        MyBase.Tables.Add(Me.tableEmpreses)
        Me.tableNivellUsuaris = New NivellUsuarisDataTable()
        MyBase.Tables.Add(Me.tableNivellUsuaris)
        Me.tableOpcionsMenu2 = New OpcionsMenu2DataTable()
        MyBase.Tables.Add(Me.tableOpcionsMenu2)
        Me.tableConfiguracio = New ConfiguracioDataTable()
        MyBase.Tables.Add(Me.tableConfiguracio)
        Me.relationOpcionsMenu_OpcionsMenu1 = New Global.System.Data.DataRelation("OpcionsMenu_OpcionsMenu1", New Global.System.Data.DataColumn() {Me.tableOpcionsMenu.IdOpcColumn}, New Global.System.Data.DataColumn() {Me.tableOpcionsMenu1.NumOpcioColumn}, false)
        Me.Relations.Add(Me.relationOpcionsMenu_OpcionsMenu1)
        Me.relationUsuaris_NivellUsuaris = New Global.System.Data.DataRelation("Usuaris_NivellUsuaris", New Global.System.Data.DataColumn() {Me.tableNivellUsuaris.NivellColumnaColumn}, New Global.System.Data.DataColumn() {Me.tableUsuaris.Nivell_UsuariColumn}, false)
        Me.Relations.Add(Me.relationUsuaris_NivellUsuaris)
        Me.relationOpcionsMenu1_OpcionsMenu2 = New Global.System.Data.DataRelation("OpcionsMenu1_OpcionsMenu2", New Global.System.Data.DataColumn() {Me.tableOpcionsMenu1.IdOpcColumn}, New Global.System.Data.DataColumn() {Me.tableOpcionsMenu2.NumOpcioColumn}, false)
        Me.Relations.Add(Me.relationOpcionsMenu1_OpcionsMenu2)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeUsuaris() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeOpcionsMenu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeMenuEmpresaUsuari() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeempresausuari() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeOpcionsMenu1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeEmpreses() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeNivellUsuaris() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeOpcionsMenu2() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeConfiguracio() As Boolean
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
        Dim ds As DsGeneral = New DsGeneral()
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
    Partial Public Class UsuarisDataTable
        Inherits Global.System.Data.TypedTableBase(Of UsuarisRow)
        
        Private columnCodi_Usuari As Global.System.Data.DataColumn
        
        Private columnNom_Usuari As Global.System.Data.DataColumn
        
        Private columnPwd As Global.System.Data.DataColumn
        
        Private columnNivell_Usuari As Global.System.Data.DataColumn
        
        Private columnAlies As Global.System.Data.DataColumn
        
        Private columnIdioma As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event UsuarisRowChanging As UsuarisRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event UsuarisRowChanged As UsuarisRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event UsuarisRowDeleting As UsuarisRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event UsuarisRowDeleted As UsuarisRowChangeEventHandler
        
    End Class
    
End Class
