Option Strict Off
Option Explicit On

Partial Public Class DSVerificarBD
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ConfiguracioDataTable
        Inherits Global.System.Data.TypedTableBase(Of ConfiguracioRow)
        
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BloquejarApunts0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBloquejarApunts0
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ProposarCCAnteriorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProposarCCAnterior
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RecuperarCCG2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRecuperarCCG2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RecuperarVencimentsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRecuperarVenciments
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DesglosOberturaCCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesglosOberturaCC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PostickColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPostick
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumSerieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumSerie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NRTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNRT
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
                    ByVal CCostDefecte As Long,  _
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
                    ByVal ConfigTELDAREN As Short,  _
                    ByVal BloquejarApunts0 As Short,  _
                    ByVal ProposarCCAnterior As Boolean,  _
                    ByVal RecuperarCCG2 As Boolean,  _
                    ByVal RecuperarVenciments As Boolean,  _
                    ByVal DesglosOberturaCC As Boolean,  _
                    ByVal Postick As String,  _
                    ByVal NumSerie As String,  _
                    ByVal NRT As String) As ConfiguracioRow
            Dim rowConfiguracioRow As ConfiguracioRow = CType(Me.NewRow,ConfiguracioRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Multimoneda, EstatOperacio, ConcepteLliure, ColorFonsForm, PeuLlistats, CentreCost, IniExercici, FiExercici, Usuari, IdEmpresa, ImpressionsEspecials, CCostDefecte, RutaAplGest, MarcConcil, ConservApuntNMarc, ComptesResultat, CompteGuany, RutaImatge, CompteICompres, CompteIVendes, IdAplExt, ColorTramejatRpt, GrupComptes, RutaImpExp, ConfigTELDAREN, BloquejarApunts0, ProposarCCAnterior, RecuperarCCG2, RecuperarVenciments, DesglosOberturaCC, Postick, NumSerie, NRT}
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
            Me.columnBloquejarApunts0 = MyBase.Columns("BloquejarApunts0")
            Me.columnProposarCCAnterior = MyBase.Columns("ProposarCCAnterior")
            Me.columnRecuperarCCG2 = MyBase.Columns("RecuperarCCG2")
            Me.columnRecuperarVenciments = MyBase.Columns("RecuperarVenciments")
            Me.columnDesglosOberturaCC = MyBase.Columns("DesglosOberturaCC")
            Me.columnPostick = MyBase.Columns("Postick")
            Me.columnNumSerie = MyBase.Columns("NumSerie")
            Me.columnNRT = MyBase.Columns("NRT")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnMultimoneda = New Global.System.Data.DataColumn("Multimoneda", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMultimoneda)
            Me.columnEstatOperacio = New Global.System.Data.DataColumn("EstatOperacio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstatOperacio)
            Me.columnConcepteLliure = New Global.System.Data.DataColumn("ConcepteLliure", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConcepteLliure)
            Me.columnColorFonsForm = New Global.System.Data.DataColumn("ColorFonsForm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColorFonsForm)
            Me.columnPeuLlistats = New Global.System.Data.DataColumn("PeuLlistats", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPeuLlistats)
            Me.columnCentreCost = New Global.System.Data.DataColumn("CentreCost", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCentreCost)
            Me.columnIniExercici = New Global.System.Data.DataColumn("IniExercici", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIniExercici)
            Me.columnFiExercici = New Global.System.Data.DataColumn("FiExercici", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFiExercici)
            Me.columnUsuari = New Global.System.Data.DataColumn("Usuari", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsuari)
            Me.columnIdEmpresa = New Global.System.Data.DataColumn("IdEmpresa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdEmpresa)
            Me.columnImpressionsEspecials = New Global.System.Data.DataColumn("ImpressionsEspecials", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImpressionsEspecials)
            Me.columnCCostDefecte = New Global.System.Data.DataColumn("CCostDefecte", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCostDefecte)
            Me.columnRutaAplGest = New Global.System.Data.DataColumn("RutaAplGest", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRutaAplGest)
            Me.columnMarcConcil = New Global.System.Data.DataColumn("MarcConcil", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMarcConcil)
            Me.columnConservApuntNMarc = New Global.System.Data.DataColumn("ConservApuntNMarc", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConservApuntNMarc)
            Me.columnComptesResultat = New Global.System.Data.DataColumn("ComptesResultat", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComptesResultat)
            Me.columnCompteGuany = New Global.System.Data.DataColumn("CompteGuany", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompteGuany)
            Me.columnRutaImatge = New Global.System.Data.DataColumn("RutaImatge", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRutaImatge)
            Me.columnCompteICompres = New Global.System.Data.DataColumn("CompteICompres", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompteICompres)
            Me.columnCompteIVendes = New Global.System.Data.DataColumn("CompteIVendes", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompteIVendes)
            Me.columnIdAplExt = New Global.System.Data.DataColumn("IdAplExt", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdAplExt)
            Me.columnColorTramejatRpt = New Global.System.Data.DataColumn("ColorTramejatRpt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColorTramejatRpt)
            Me.columnGrupComptes = New Global.System.Data.DataColumn("GrupComptes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrupComptes)
            Me.columnRutaImpExp = New Global.System.Data.DataColumn("RutaImpExp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRutaImpExp)
            Me.columnConfigTELDAREN = New Global.System.Data.DataColumn("ConfigTELDAREN", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConfigTELDAREN)
            Me.columnBloquejarApunts0 = New Global.System.Data.DataColumn("BloquejarApunts0", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBloquejarApunts0)
            Me.columnProposarCCAnterior = New Global.System.Data.DataColumn("ProposarCCAnterior", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProposarCCAnterior)
            Me.columnRecuperarCCG2 = New Global.System.Data.DataColumn("RecuperarCCG2", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecuperarCCG2)
            Me.columnRecuperarVenciments = New Global.System.Data.DataColumn("RecuperarVenciments", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecuperarVenciments)
            Me.columnDesglosOberturaCC = New Global.System.Data.DataColumn("DesglosOberturaCC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesglosOberturaCC)
            Me.columnPostick = New Global.System.Data.DataColumn("Postick", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostick)
            Me.columnNumSerie = New Global.System.Data.DataColumn("NumSerie", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumSerie)
            Me.columnNRT = New Global.System.Data.DataColumn("NRT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNRT)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AutoIncrement = true
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
            Me.columnMultimoneda.AllowDBNull = false
            Me.columnEstatOperacio.MaxLength = 10
            Me.columnConcepteLliure.MaxLength = 4
            Me.columnColorFonsForm.MaxLength = 46
            Me.columnPeuLlistats.MaxLength = 51
            Me.columnUsuari.MaxLength = 51
            Me.columnIdEmpresa.AllowDBNull = false
            Me.columnImpressionsEspecials.MaxLength = 201
            Me.columnRutaAplGest.MaxLength = 201
            Me.columnMarcConcil.MaxLength = 3
            Me.columnColorTramejatRpt.MaxLength = 51
            Me.columnGrupComptes.MaxLength = 65536
            Me.columnRutaImpExp.MaxLength = 256
            Me.columnProposarCCAnterior.DefaultValue = CType(false,Boolean)
            Me.columnRecuperarCCG2.DefaultValue = CType(false,Boolean)
            Me.columnRecuperarVenciments.DefaultValue = CType(true,Boolean)
            Me.columnDesglosOberturaCC.DefaultValue = CType(false,Boolean)
            Me.columnNumSerie.MaxLength = 200
            Me.columnNRT.MaxLength = 10
            ' Columns of db/schema.sql this table lacked.
            MyBase.Columns.Add(New Global.System.Data.DataColumn("Balancos", GetType(String), Nothing, Global.System.Data.MappingType.Element) With {.MaxLength = 255})
            MyBase.Columns.Add(New Global.System.Data.DataColumn("CompteICompresImportacio", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("CompteDespesesBanc", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("CompteIGIDespesesBanc", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewConfiguracioRow() As ConfiguracioRow
            Return CType(Me.NewRow,ConfiguracioRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ConfiguracioRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ConfiguracioRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ConfiguracioRowChangedEvent) Is Nothing) Then
                RaiseEvent ConfiguracioRowChanged(Me, New ConfiguracioRowChangeEvent(CType(e.Row,ConfiguracioRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ConfiguracioRowChangingEvent) Is Nothing) Then
                RaiseEvent ConfiguracioRowChanging(Me, New ConfiguracioRowChangeEvent(CType(e.Row,ConfiguracioRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ConfiguracioRowDeletedEvent) Is Nothing) Then
                RaiseEvent ConfiguracioRowDeleted(Me, New ConfiguracioRowChangeEvent(CType(e.Row,ConfiguracioRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ConfiguracioRowDeletingEvent) Is Nothing) Then
                RaiseEvent ConfiguracioRowDeleting(Me, New ConfiguracioRowChangeEvent(CType(e.Row,ConfiguracioRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveConfiguracioRow(ByVal row As ConfiguracioRow)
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
            attribute2.FixedValue = "ConfiguracioDataTable"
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
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DiariDataTable
        Inherits Global.System.Data.TypedTableBase(Of DiariRow)
        
        Private columnDiari As Global.System.Data.DataColumn
        
        Private columnDesignacio As Global.System.Data.DataColumn
        
        Private columnNom As Global.System.Data.DataColumn
        
        Private columnIdEmpresa As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DiariRowChanging As DiariRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DiariRowChanged As DiariRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DiariRowDeleting As DiariRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DiariRowDeleted As DiariRowChangeEventHandler
        
    End Class
    
End Class
