Partial Public Class DSVerificarBD
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Balanc805b1() As Balanc805b1DataTable
        Get
            Return Me.tableBalanc805b1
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
        Dim cln As DSVerificarBD = CType(MyBase.Clone,DSVerificarBD)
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
        Me.tableBalanc = CType(MyBase.Tables("Balanc"),BalancDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBalanc) Is Nothing) Then
                Me.tableBalanc.InitVars
            End If
        End If
        Me.tableBancs = CType(MyBase.Tables("Bancs"),BancsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBancs) Is Nothing) Then
                Me.tableBancs.InitVars
            End If
        End If
        Me.tableCentreCostos = CType(MyBase.Tables("CentreCostos"),CentreCostosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCentreCostos) Is Nothing) Then
                Me.tableCentreCostos.InitVars
            End If
        End If
        Me.tableConcepte = CType(MyBase.Tables("Concepte"),ConcepteDataTable)
        If (initTable = true) Then
            If (Not (Me.tableConcepte) Is Nothing) Then
                Me.tableConcepte.InitVars
            End If
        End If
        Me.tableConfiguracio = CType(MyBase.Tables("Configuracio"),ConfiguracioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableConfiguracio) Is Nothing) Then
                Me.tableConfiguracio.InitVars
            End If
        End If
        Me.tableDiari = CType(MyBase.Tables("Diari"),DiariDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDiari) Is Nothing) Then
                Me.tableDiari.InitVars
            End If
        End If
        Me.tableEmpresaUsuari = CType(MyBase.Tables("EmpresaUsuari"),EmpresaUsuariDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEmpresaUsuari) Is Nothing) Then
                Me.tableEmpresaUsuari.InitVars
            End If
        End If
        Me.tableEmpreses = CType(MyBase.Tables("Empreses"),EmpresesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEmpreses) Is Nothing) Then
                Me.tableEmpreses.InitVars
            End If
        End If
        Me.tableExercicis = CType(MyBase.Tables("Exercicis"),ExercicisDataTable)
        If (initTable = true) Then
            If (Not (Me.tableExercicis) Is Nothing) Then
                Me.tableExercicis.InitVars
            End If
        End If
        Me.tableFitxersOperacions = CType(MyBase.Tables("FitxersOperacions"),FitxersOperacionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFitxersOperacions) Is Nothing) Then
                Me.tableFitxersOperacions.InitVars
            End If
        End If
        Me.tableMarcaAmortitzacions = CType(MyBase.Tables("MarcaAmortitzacions"),MarcaAmortitzacionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMarcaAmortitzacions) Is Nothing) Then
                Me.tableMarcaAmortitzacions.InitVars
            End If
        End If
        Me.tableMarcaOpePredefi = CType(MyBase.Tables("MarcaOpePredefi"),MarcaOpePredefiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMarcaOpePredefi) Is Nothing) Then
                Me.tableMarcaOpePredefi.InitVars
            End If
        End If
        Me.tableMoneda = CType(MyBase.Tables("Moneda"),MonedaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMoneda) Is Nothing) Then
                Me.tableMoneda.InitVars
            End If
        End If
        Me.tableOpcionsMenu = CType(MyBase.Tables("OpcionsMenu"),OpcionsMenuDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOpcionsMenu) Is Nothing) Then
                Me.tableOpcionsMenu.InitVars
            End If
        End If
        Me.tableOpePredefi = CType(MyBase.Tables("OpePredefi"),OpePredefiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOpePredefi) Is Nothing) Then
                Me.tableOpePredefi.InitVars
            End If
        End If
        Me.tablePaissos = CType(MyBase.Tables("Paissos"),PaissosDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePaissos) Is Nothing) Then
                Me.tablePaissos.InitVars
            End If
        End If
        Me.tablePlaCompte = CType(MyBase.Tables("PlaCompte"),PlaCompteDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePlaCompte) Is Nothing) Then
                Me.tablePlaCompte.InitVars
            End If
        End If
        Me.tablePoblacions = CType(MyBase.Tables("Poblacions"),PoblacionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePoblacions) Is Nothing) Then
                Me.tablePoblacions.InitVars
            End If
        End If
        Me.tableProvincies = CType(MyBase.Tables("Provincies"),ProvinciesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProvincies) Is Nothing) Then
                Me.tableProvincies.InitVars
            End If
        End If
        Me.tableUsuaris = CType(MyBase.Tables("Usuaris"),UsuarisDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUsuaris) Is Nothing) Then
                Me.tableUsuaris.InitVars
            End If
        End If
        Me.tableVenciment = CType(MyBase.Tables("Venciment"),VencimentDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVenciment) Is Nothing) Then
                Me.tableVenciment.InitVars
            End If
        End If
        Me.tableAmortitzacions = CType(MyBase.Tables("Amortitzacions"),AmortitzacionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAmortitzacions) Is Nothing) Then
                Me.tableAmortitzacions.InitVars
            End If
        End If
        Me.tableMajor = CType(MyBase.Tables("Major"),MajorDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMajor) Is Nothing) Then
                Me.tableMajor.InitVars
            End If
        End If
        Me.tablePressupost = CType(MyBase.Tables("Pressupost"),PressupostDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePressupost) Is Nothing) Then
                Me.tablePressupost.InitVars
            End If
        End If
        Me.tableMenuEmpresaUsuari = CType(MyBase.Tables("MenuEmpresaUsuari"),MenuEmpresaUsuariDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMenuEmpresaUsuari) Is Nothing) Then
                Me.tableMenuEmpresaUsuari.InitVars
            End If
        End If
        Me.tablePeriodes = CType(MyBase.Tables("Periodes"),PeriodesDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePeriodes) Is Nothing) Then
                Me.tablePeriodes.InitVars
            End If
        End If
        Me.tableBalanc805a1 = CType(MyBase.Tables("Balanc805a1"),Balanc805a1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableBalanc805a1) Is Nothing) Then
                Me.tableBalanc805a1.InitVars
            End If
        End If
        Me.tableBalancAP9 = CType(MyBase.Tables("BalancAP9"),BalancAP9DataTable)
        If (initTable = true) Then
            If (Not (Me.tableBalancAP9) Is Nothing) Then
                Me.tableBalancAP9.InitVars
            End If
        End If
        Me.tableImpost = CType(MyBase.Tables("Impost"),ImpostDataTable)
        If (initTable = true) Then
            If (Not (Me.tableImpost) Is Nothing) Then
                Me.tableImpost.InitVars
            End If
        End If
        Me.tableComptesMalConciliats = CType(MyBase.Tables("ComptesMalConciliats"),ComptesMalConciliatsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableComptesMalConciliats) Is Nothing) Then
                Me.tableComptesMalConciliats.InitVars
            End If
        End If
        Me.tableCoherenciaIGI = CType(MyBase.Tables("CoherenciaIGI"),CoherenciaIGIDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCoherenciaIGI) Is Nothing) Then
                Me.tableCoherenciaIGI.InitVars
            End If
        End If
        Me.tableBalancAP10 = CType(MyBase.Tables("BalancAP10"),BalancAP10DataTable)
        If (initTable = true) Then
            If (Not (Me.tableBalancAP10) Is Nothing) Then
                Me.tableBalancAP10.InitVars
            End If
        End If
        Me.tableBalanc805a2 = CType(MyBase.Tables("Balanc805a2"),Balanc805a2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableBalanc805a2) Is Nothing) Then
                Me.tableBalanc805a2.InitVars
            End If
        End If
        Me.tableBalanc805a4 = CType(MyBase.Tables("Balanc805a4"),Balanc805a4DataTable)
        If (initTable = true) Then
            If (Not (Me.tableBalanc805a4) Is Nothing) Then
                Me.tableBalanc805a4.InitVars
            End If
        End If
        Me.tableBalanc805b1 = CType(MyBase.Tables("Balanc805b1"),Balanc805b1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableBalanc805b1) Is Nothing) Then
                Me.tableBalanc805b1.InitVars
            End If
        End If
        Me.tableBalanc805b2 = CType(MyBase.Tables("Balanc805b2"),Balanc805b2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableBalanc805b2) Is Nothing) Then
                Me.tableBalanc805b2.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DSVerificarBD"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSVerificarBD.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableBalanc = New BalancDataTable()
        MyBase.Tables.Add(Me.tableBalanc)
        Me.tableBancs = New BancsDataTable()
        MyBase.Tables.Add(Me.tableBancs)
        Me.tableCentreCostos = New CentreCostosDataTable()
        MyBase.Tables.Add(Me.tableCentreCostos)
        Me.tableConcepte = New ConcepteDataTable()
        MyBase.Tables.Add(Me.tableConcepte)
        Me.tableConfiguracio = New ConfiguracioDataTable()
        MyBase.Tables.Add(Me.tableConfiguracio)
        Me.tableDiari = New DiariDataTable()
        MyBase.Tables.Add(Me.tableDiari)
        Me.tableEmpresaUsuari = New EmpresaUsuariDataTable()
        MyBase.Tables.Add(Me.tableEmpresaUsuari)
        Me.tableEmpreses = New EmpresesDataTable()
        MyBase.Tables.Add(Me.tableEmpreses)
        Me.tableExercicis = New ExercicisDataTable()
        MyBase.Tables.Add(Me.tableExercicis)
        Me.tableFitxersOperacions = New FitxersOperacionsDataTable()
        MyBase.Tables.Add(Me.tableFitxersOperacions)
        Me.tableMarcaAmortitzacions = New MarcaAmortitzacionsDataTable()
        MyBase.Tables.Add(Me.tableMarcaAmortitzacions)
        Me.tableMarcaOpePredefi = New MarcaOpePredefiDataTable()
        MyBase.Tables.Add(Me.tableMarcaOpePredefi)
        Me.tableMoneda = New MonedaDataTable()
        MyBase.Tables.Add(Me.tableMoneda)
        Me.tableOpcionsMenu = New OpcionsMenuDataTable()
        MyBase.Tables.Add(Me.tableOpcionsMenu)
        Me.tableOpePredefi = New OpePredefiDataTable()
        MyBase.Tables.Add(Me.tableOpePredefi)
        Me.tablePaissos = New PaissosDataTable()
        MyBase.Tables.Add(Me.tablePaissos)
        Me.tablePlaCompte = New PlaCompteDataTable()
        MyBase.Tables.Add(Me.tablePlaCompte)
        Me.tablePoblacions = New PoblacionsDataTable()
        MyBase.Tables.Add(Me.tablePoblacions)
        Me.tableProvincies = New ProvinciesDataTable()
        MyBase.Tables.Add(Me.tableProvincies)
        Me.tableUsuaris = New UsuarisDataTable()
        MyBase.Tables.Add(Me.tableUsuaris)
        Me.tableVenciment = New VencimentDataTable()
        MyBase.Tables.Add(Me.tableVenciment)
        Me.tableAmortitzacions = New AmortitzacionsDataTable()
        MyBase.Tables.Add(Me.tableAmortitzacions)
        Me.tableMajor = New MajorDataTable()
        MyBase.Tables.Add(Me.tableMajor)
        Me.tablePressupost = New PressupostDataTable()
        MyBase.Tables.Add(Me.tablePressupost)
        Me.tableMenuEmpresaUsuari = New MenuEmpresaUsuariDataTable()
        MyBase.Tables.Add(Me.tableMenuEmpresaUsuari)
        Me.tablePeriodes = New PeriodesDataTable()
        MyBase.Tables.Add(Me.tablePeriodes)
        Me.tableBalanc805a1 = New Balanc805a1DataTable()
        MyBase.Tables.Add(Me.tableBalanc805a1)
        Me.tableBalancAP9 = New BalancAP9DataTable()
        MyBase.Tables.Add(Me.tableBalancAP9)
        Me.tableImpost = New ImpostDataTable()
        MyBase.Tables.Add(Me.tableImpost)
        Me.tableComptesMalConciliats = New ComptesMalConciliatsDataTable()
        MyBase.Tables.Add(Me.tableComptesMalConciliats)
        Me.tableCoherenciaIGI = New CoherenciaIGIDataTable()
        MyBase.Tables.Add(Me.tableCoherenciaIGI)
        Me.tableBalancAP10 = New BalancAP10DataTable()
        MyBase.Tables.Add(Me.tableBalancAP10)
        Me.tableBalanc805a2 = New Balanc805a2DataTable()
        MyBase.Tables.Add(Me.tableBalanc805a2)
        Me.tableBalanc805a4 = New Balanc805a4DataTable()
        MyBase.Tables.Add(Me.tableBalanc805a4)
        Me.tableBalanc805b1 = New Balanc805b1DataTable()
        MyBase.Tables.Add(Me.tableBalanc805b1)
        Me.tableBalanc805b2 = New Balanc805b2DataTable()
        MyBase.Tables.Add(Me.tableBalanc805b2)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeBalanc() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeBancs() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCentreCostos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeConcepte() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeConfiguracio() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeDiari() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeEmpresaUsuari() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeEmpreses() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeExercicis() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeFitxersOperacions() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeMarcaAmortitzacions() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeMarcaOpePredefi() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeMoneda() As Boolean
        Return false
    End Function
    
End Class
