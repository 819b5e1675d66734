Option Strict Off
Option Explicit On

Partial Public Class DataSetA3ToXML
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LlibreMajorDataTable
        Inherits Global.System.Data.TypedTableBase(Of LlibreMajorRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property IndicadorGeneradoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndicadorGenerado
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
      Public ReadOnly Property TipoImporteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoImporte
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public ReadOnly Property subTipoFacturaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsubTipoFactura
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
      Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
     Public ReadOnly Property BaseImponibleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaseImponible
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
      Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
     Public ReadOnly Property PorcentajeIvaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPorcentajeIva
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public ReadOnly Property CuotaIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCuotaIVA
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
   Public ReadOnly Property PorcentajeRecargoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPorcentajeRecargo
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
   Public ReadOnly Property CuotaRecargoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCuotaRecargo
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
  Public ReadOnly Property PorcentajeRetencionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPorcentajeRetencion
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
  Public ReadOnly Property CuotaRetencionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCuotaRetencion
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
      Public ReadOnly Property ImporesoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImporeso
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
  Public ReadOnly Property RegistroAnaliticoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRegistroAnalitico
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
   Public ReadOnly Property siIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsiIVA
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public ReadOnly Property OperacionSujetaIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOperacionSujetaIVA
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
   Public ReadOnly Property CodiMonedaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodiMoneda
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
   Public ReadOnly Property TipusMonedaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipusMoneda
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public ReadOnly Property ReservaBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReservaB
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As LlibreMajorRow
            Get
                Return CType(Me.Rows(index), LlibreMajorRow)
            End Get
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event LlibreMajorRowChanging As LlibreMajorRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event LlibreMajorRowChanged As LlibreMajorRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event LlibreMajorRowDeleting As LlibreMajorRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event LlibreMajorRowDeleted As LlibreMajorRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Sub AddLlibreMajorRow(ByVal row As LlibreMajorRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function AddLlibreMajorRow(ByVal Operacio As Long, ByVal Apunt As Integer, ByVal Dates As String, ByVal Moneda As String, ByVal Canvi As Double, ByVal Compte As String, ByVal Clau As String, ByVal Debit As Double, ByVal Venciment As String, ByVal EstatOperacio As String, ByVal Usuari As String, ByVal Credit As Double, ByVal NomExercici As String, ByVal CentreCost As String, ByVal Concepte As String, ByVal Conciliat As String, ByVal DescCompte As String, ByVal Import As Double, ByVal IdEmpresa As Integer, ByVal ContConci As Integer, ByVal NumAmortitzacio As Long, ByVal Document As String, ByVal TipoFormato As String, ByVal TipoRegistro As String, ByVal TipoFactura As String, ByVal LineaApunte As String, ByVal Reserva As String, ByVal IndicadorGenerado As String, ByVal TipoImporte As String, ByVal subTipoFactura As String, ByVal BaseImponible As String, ByVal PorcentajeIva As String, ByVal CuotaIVA As String, ByVal PorcentajeRecargo As String, ByVal CuotaRecargo As String, ByVal PorcentajeRetencion As String, ByVal CuotaRetencion As String, ByVal Imporeso As String, ByVal RegistroAnalitico As String, ByVal siIVA As String, ByVal OperacionSujetaIVA As String, ByVal CodiMoneda As String, ByVal TipusMoneda As String, ByVal ReservaB As String) As LlibreMajorRow
            Dim rowLlibreMajorRow As LlibreMajorRow = CType(Me.NewRow, LlibreMajorRow)
            Dim columnValuesArray() As Object = New Object() {Operacio, Apunt, Dates, Moneda, Canvi, Compte, Clau, Debit, Venciment, EstatOperacio, Usuari, Credit, NomExercici, CentreCost, Nothing, Concepte, Conciliat, DescCompte, Import, IdEmpresa, ContConci, NumAmortitzacio, Document, TipoFormato, TipoRegistro, TipoFactura, LineaApunte, Reserva, IndicadorGenerado, TipoImporte, subTipoFactura, BaseImponible, PorcentajeIva, CuotaIVA, PorcentajeRecargo, CuotaRecargo, PorcentajeRetencion, CuotaRetencion, Imporeso, RegistroAnalitico, siIVA, OperacionSujetaIVA, CodiMoneda, TipusMoneda, ReservaB}
            rowLlibreMajorRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLlibreMajorRow)
            Return rowLlibreMajorRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function FindByid(ByVal id As Integer) As LlibreMajorRow
            Return CType(Me.Rows.Find(New Object() {id}), LlibreMajorRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LlibreMajorDataTable = CType(MyBase.Clone, LlibreMajorDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LlibreMajorDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            Me.columnOperacio = MyBase.Columns("Operacio")
            Me.columnApunt = MyBase.Columns("Apunt")
            Me.columnDates = MyBase.Columns("Dates")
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
            Me.columnImport = MyBase.Columns("Import")
            Me.columnIdEmpresa = MyBase.Columns("IdEmpresa")
            Me.columnContConci = MyBase.Columns("ContConci")
            Me.columnNumAmortitzacio = MyBase.Columns("NumAmortitzacio")
            Me.columnDocument = MyBase.Columns("Document")
            Me.columnTipoFormato = MyBase.Columns("TipoFormato")
            Me.columnTipoRegistro = MyBase.Columns("TipoRegistro")
            Me.columnTipoFactura = MyBase.Columns("TipoFactura")
            Me.columnLineaApunte = MyBase.Columns("LineaApunte")
            Me.columnReserva = MyBase.Columns("Reserva")
            Me.columnIndicadorGenerado = MyBase.Columns("IndicadorGenerado")
            Me.columnTipoImporte = MyBase.Columns("TipoImporte")
            Me.columnsubTipoFactura = MyBase.Columns("subTipoFactura")
            Me.columnBaseImponible = MyBase.Columns("BaseImponible")
            Me.columnPorcentajeIva = MyBase.Columns("PorcentajeIva")
            Me.columnCuotaIVA = MyBase.Columns("CuotaIVA")
            Me.columnPorcentajeRecargo = MyBase.Columns("PorcentajeRecargo")
            Me.columnCuotaRecargo = MyBase.Columns("CuotaRecargo")
            Me.columnPorcentajeRetencion = MyBase.Columns("PorcentajeRetencion")
            Me.columnCuotaRetencion = MyBase.Columns("CuotaRetencion")
            Me.columnImporeso = MyBase.Columns("Imporeso")
            Me.columnRegistroAnalitico = MyBase.Columns("RegistroAnalitico")
            Me.columnsiIVA = MyBase.Columns("siIVA")
            Me.columnOperacionSujetaIVA = MyBase.Columns("OperacionSujetaIVA")
            Me.columnCodiMoneda = MyBase.Columns("CodiMoneda")
            Me.columnTipusMoneda = MyBase.Columns("TipusMoneda")
            Me.columnReservaB = MyBase.Columns("ReservaB")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitClass()
            Me.columnOperacio = New Global.System.Data.DataColumn("Operacio", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperacio)
            Me.columnApunt = New Global.System.Data.DataColumn("Apunt", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnApunt)
            Me.columnDates = New Global.System.Data.DataColumn("Dates", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDates)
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
            Me.columnImport = New Global.System.Data.DataColumn("Import", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImport)
            Me.columnIdEmpresa = New Global.System.Data.DataColumn("IdEmpresa", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdEmpresa)
            Me.columnContConci = New Global.System.Data.DataColumn("ContConci", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContConci)
            Me.columnNumAmortitzacio = New Global.System.Data.DataColumn("NumAmortitzacio", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumAmortitzacio)
            Me.columnDocument = New Global.System.Data.DataColumn("Document", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocument)
            Me.columnTipoFormato = New Global.System.Data.DataColumn("TipoFormato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoFormato)
            Me.columnTipoRegistro = New Global.System.Data.DataColumn("TipoRegistro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoRegistro)
            Me.columnTipoFactura = New Global.System.Data.DataColumn("TipoFactura", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoFactura)
            Me.columnLineaApunte = New Global.System.Data.DataColumn("LineaApunte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLineaApunte)
            Me.columnReserva = New Global.System.Data.DataColumn("Reserva", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReserva)
            Me.columnIndicadorGenerado = New Global.System.Data.DataColumn("IndicadorGenerado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndicadorGenerado)
            Me.columnTipoImporte = New Global.System.Data.DataColumn("TipoImporte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoImporte)
            Me.columnsubTipoFactura = New Global.System.Data.DataColumn("subTipoFactura", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsubTipoFactura)
            Me.columnBaseImponible = New Global.System.Data.DataColumn("BaseImponible", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBaseImponible)
            Me.columnPorcentajeIva = New Global.System.Data.DataColumn("PorcentajeIva", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPorcentajeIva)
            Me.columnCuotaIVA = New Global.System.Data.DataColumn("CuotaIVA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCuotaIVA)
            Me.columnPorcentajeRecargo = New Global.System.Data.DataColumn("PorcentajeRecargo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPorcentajeRecargo)
            Me.columnCuotaRecargo = New Global.System.Data.DataColumn("CuotaRecargo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCuotaRecargo)
            Me.columnPorcentajeRetencion = New Global.System.Data.DataColumn("PorcentajeRetencion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPorcentajeRetencion)
            Me.columnCuotaRetencion = New Global.System.Data.DataColumn("CuotaRetencion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCuotaRetencion)
            Me.columnImporeso = New Global.System.Data.DataColumn("Imporeso", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporeso)
            Me.columnRegistroAnalitico = New Global.System.Data.DataColumn("RegistroAnalitico", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRegistroAnalitico)
            Me.columnsiIVA = New Global.System.Data.DataColumn("siIVA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsiIVA)
            Me.columnOperacionSujetaIVA = New Global.System.Data.DataColumn("OperacionSujetaIVA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperacionSujetaIVA)
            Me.columnCodiMoneda = New Global.System.Data.DataColumn("CodiMoneda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiMoneda)
            Me.columnTipusMoneda = New Global.System.Data.DataColumn("TipusMoneda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipusMoneda)
            Me.columnReservaB = New Global.System.Data.DataColumn("ReservaB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReservaB)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnOperacio.AllowDBNull = false
            Me.columnDates.MaxLength = 51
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
            Me.columnDocument.MaxLength = 51
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function NewLlibreMajorRow() As LlibreMajorRow
            Return CType(Me.NewRow, LlibreMajorRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LlibreMajorRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LlibreMajorRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.LlibreMajorRowChangedEvent) Is Nothing) Then
                RaiseEvent LlibreMajorRowChanged(Me, New LlibreMajorRowChangeEvent(CType(e.Row, LlibreMajorRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.LlibreMajorRowChangingEvent) Is Nothing) Then
                RaiseEvent LlibreMajorRowChanging(Me, New LlibreMajorRowChangeEvent(CType(e.Row, LlibreMajorRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.LlibreMajorRowDeletedEvent) Is Nothing) Then
                RaiseEvent LlibreMajorRowDeleted(Me, New LlibreMajorRowChangeEvent(CType(e.Row, LlibreMajorRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.LlibreMajorRowDeletingEvent) Is Nothing) Then
                RaiseEvent LlibreMajorRowDeleting(Me, New LlibreMajorRowChangeEvent(CType(e.Row, LlibreMajorRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub RemoveLlibreMajorRow(ByVal row As LlibreMajorRow)
            Me.Rows.Remove(row)
        End Sub

    End Class


End Class
