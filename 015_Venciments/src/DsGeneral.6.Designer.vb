Option Strict Off
Option Explicit On

Partial Public Class DsGeneral
    Inherits Global.System.Data.DataSet
    
    Partial Public Class BancsDataTable
        Inherits Global.System.Data.TypedTableBase(Of BancsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DsGeneral = New DsGeneral()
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
            attribute2.FixedValue = "BancsDataTable"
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
    Partial Public Class ConfiguracioDataTable
        Inherits Global.System.Data.TypedTableBase(Of ConfiguracioRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnMultimoneda As Global.System.Data.DataColumn
        
        Private columnEstatOperacio As Global.System.Data.DataColumn
        
        Private columnConcepteLliure As Global.System.Data.DataColumn
        
        Private columnColorFonsForm As Global.System.Data.DataColumn
        
        Private columnPeuLlistats As Global.System.Data.DataColumn
        
        Private columnCentreCost As Global.System.Data.DataColumn
        
        Private columnIniExercici As Global.System.Data.DataColumn
        
        Private columnFiExercici As Global.System.Data.DataColumn
        
        Private columnUsuari As Global.System.Data.DataColumn
        
        Private columnIdEmpresa As Global.System.Data.DataColumn
        
        Private columnImpressionsEspecials As Global.System.Data.DataColumn
        
        Private columnCCostDefecte As Global.System.Data.DataColumn
        
        Private columnRutaAplGest As Global.System.Data.DataColumn
        
        Private columnMarcConcil As Global.System.Data.DataColumn
        
        Private columnConservApuntNMarc As Global.System.Data.DataColumn
        
        Private columnComptesResultat As Global.System.Data.DataColumn
        
        Private columnCompteGuany As Global.System.Data.DataColumn
        
        Private columnRutaImatge As Global.System.Data.DataColumn
        
        Private columnCompteICompres As Global.System.Data.DataColumn
        
        Private columnCompteIVendes As Global.System.Data.DataColumn
        
        Private columnIdAplExt As Global.System.Data.DataColumn
        
        Private columnColorTramejatRpt As Global.System.Data.DataColumn
        
        Private columnGrupComptes As Global.System.Data.DataColumn
        
        Private columnRutaImpExp As Global.System.Data.DataColumn
        
        Private columnConfigTELDAREN As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Configuracio"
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
        Public ReadOnly Property MultimonedaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMultimoneda
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EstatOperacioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEstatOperacio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ConcepteLliureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConcepteLliure
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ColorFonsFormColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnColorFonsForm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PeuLlistatsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPeuLlistats
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CentreCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCentreCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IniExerciciColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIniExercici
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FiExerciciColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFiExercici
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UsuariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsuari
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
        Public ReadOnly Property ImpressionsEspecialsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImpressionsEspecials
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCostDefecteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCostDefecte
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RutaAplGestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRutaAplGest
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MarcConcilColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMarcConcil
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ConservApuntNMarcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConservApuntNMarc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ComptesResultatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComptesResultat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CompteGuanyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompteGuany
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RutaImatgeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRutaImatge
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CompteICompresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompteICompres
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CompteIVendesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompteIVendes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IdAplExtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdAplExt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ColorTramejatRptColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnColorTramejatRpt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GrupComptesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrupComptes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RutaImpExpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRutaImpExp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ConfigTELDARENColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConfigTELDAREN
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ConfiguracioRow
            Get
                Return CType(Me.Rows(index),ConfiguracioRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ConfiguracioRowChanging As ConfiguracioRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ConfiguracioRowChanged As ConfiguracioRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ConfiguracioRowDeleting As ConfiguracioRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ConfiguracioRowDeleted As ConfiguracioRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddConfiguracioRow(ByVal row As ConfiguracioRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddConfiguracioRow( _
                    ByVal Multimoneda As Short,  _
                    ByVal EstatOperacio As String,  _
                    ByVal ConcepteLliure As String,  _
                    ByVal ColorFonsForm As String,  _
                    ByVal PeuLlistats As String,  _
                    ByVal CentreCost As Short,  _
                    ByVal IniExercici As Date,  _
                    ByVal FiExercici As Date,  _
                    ByVal Usuari As String,  _
                    ByVal IdEmpresa As Long,  _
                    ByVal ImpressionsEspecials As String,  _
                    ByVal CCostDefecte As String,  _
                    ByVal RutaAplGest As String,  _
                    ByVal MarcConcil As String,  _
                    ByVal ConservApuntNMarc As Short,  _
                    ByVal ComptesResultat As Long,  _
                    ByVal CompteGuany As Long,  _
                    ByVal RutaImatge() As Byte,  _
                    ByVal CompteICompres As Integer,  _
                    ByVal CompteIVendes As Integer,  _
                    ByVal IdAplExt As Integer,  _
                    ByVal ColorTramejatRpt As String,  _
                    ByVal GrupComptes As String,  _
                    ByVal RutaImpExp As String,  _
                    ByVal ConfigTELDAREN As Boolean) As ConfiguracioRow
            Dim rowConfiguracioRow As ConfiguracioRow = CType(Me.NewRow,ConfiguracioRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Multimoneda, EstatOperacio, ConcepteLliure, ColorFonsForm, PeuLlistats, CentreCost, IniExercici, FiExercici, Usuari, IdEmpresa, ImpressionsEspecials, CCostDefecte, RutaAplGest, MarcConcil, ConservApuntNMarc, ComptesResultat, CompteGuany, RutaImatge, CompteICompres, CompteIVendes, IdAplExt, ColorTramejatRpt, GrupComptes, RutaImpExp, ConfigTELDAREN}
            rowConfiguracioRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowConfiguracioRow)
            Return rowConfiguracioRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByid(ByVal id As Long) As ConfiguracioRow
            Return CType(Me.Rows.Find(New Object() {id}),ConfiguracioRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ConfiguracioDataTable = CType(MyBase.Clone,ConfiguracioDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ConfiguracioDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnMultimoneda = MyBase.Columns("Multimoneda")
            Me.columnEstatOperacio = MyBase.Columns("EstatOperacio")
            Me.columnConcepteLliure = MyBase.Columns("ConcepteLliure")
            Me.columnColorFonsForm = MyBase.Columns("ColorFonsForm")
            Me.columnPeuLlistats = MyBase.Columns("PeuLlistats")
            Me.columnCentreCost = MyBase.Columns("CentreCost")
            Me.columnIniExercici = MyBase.Columns("IniExercici")
            Me.columnFiExercici = MyBase.Columns("FiExercici")
            Me.columnUsuari = MyBase.Columns("Usuari")
            Me.columnIdEmpresa = MyBase.Columns("IdEmpresa")
            Me.columnImpressionsEspecials = MyBase.Columns("ImpressionsEspecials")
            Me.columnCCostDefecte = MyBase.Columns("CCostDefecte")
            Me.columnRutaAplGest = MyBase.Columns("RutaAplGest")
            Me.columnMarcConcil = MyBase.Columns("MarcConcil")
            Me.columnConservApuntNMarc = MyBase.Columns("ConservApuntNMarc")
            Me.columnComptesResultat = MyBase.Columns("ComptesResultat")
            Me.columnCompteGuany = MyBase.Columns("CompteGuany")
            Me.columnRutaImatge = MyBase.Columns("RutaImatge")
            Me.columnCompteICompres = MyBase.Columns("CompteICompres")
            Me.columnCompteIVendes = MyBase.Columns("CompteIVendes")
            Me.columnIdAplExt = MyBase.Columns("IdAplExt")
            Me.columnColorTramejatRpt = MyBase.Columns("ColorTramejatRpt")
            Me.columnGrupComptes = MyBase.Columns("GrupComptes")
            Me.columnRutaImpExp = MyBase.Columns("RutaImpExp")
            Me.columnConfigTELDAREN = MyBase.Columns("ConfigTELDAREN")
        End Sub
        
    End Class
    
End Class
