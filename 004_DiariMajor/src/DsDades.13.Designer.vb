Option Strict Off
Option Explicit On

' The tables, rows and events of DsDades that its other pieces declare in DsDades.Designer.vb but do not hold.
Partial Public Class DsDades
    Inherits Global.System.Data.DataSet

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class CompteMajorDataTable
        Inherits Global.System.Data.TypedTableBase(Of CompteMajorRow)

        Private columnCompte As Global.System.Data.DataColumn
        Private columnDates As Global.System.Data.DataColumn
        Private columnDescCompte As Global.System.Data.DataColumn
        Private columnGener As Global.System.Data.DataColumn
        Private columnFebrer As Global.System.Data.DataColumn
        Private columnMarc As Global.System.Data.DataColumn
        Private columnAbril As Global.System.Data.DataColumn
        Private columnMaig As Global.System.Data.DataColumn
        Private columnJuny As Global.System.Data.DataColumn
        Private columnJuliol As Global.System.Data.DataColumn
        Private columnAgost As Global.System.Data.DataColumn
        Private columnSetembre As Global.System.Data.DataColumn
        Private columnOctubre As Global.System.Data.DataColumn
        Private columnNovembre As Global.System.Data.DataColumn
        Private columnDesembre As Global.System.Data.DataColumn
        Private columnSaldoAnterior As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "CompteMajor"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Public ReadOnly Property CompteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompte
            End Get
        End Property

        Public ReadOnly Property DatesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDates
            End Get
        End Property

        Public ReadOnly Property DescCompteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescCompte
            End Get
        End Property

        Public ReadOnly Property GenerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGener
            End Get
        End Property

        Public ReadOnly Property FebrerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFebrer
            End Get
        End Property

        Public ReadOnly Property MarcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMarc
            End Get
        End Property

        Public ReadOnly Property AbrilColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAbril
            End Get
        End Property

        Public ReadOnly Property MaigColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaig
            End Get
        End Property

        Public ReadOnly Property JunyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJuny
            End Get
        End Property

        Public ReadOnly Property JuliolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJuliol
            End Get
        End Property

        Public ReadOnly Property AgostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAgost
            End Get
        End Property

        Public ReadOnly Property SetembreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSetembre
            End Get
        End Property

        Public ReadOnly Property OctubreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOctubre
            End Get
        End Property

        Public ReadOnly Property NovembreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNovembre
            End Get
        End Property

        Public ReadOnly Property DesembreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesembre
            End Get
        End Property

        Public ReadOnly Property SaldoAnteriorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSaldoAnterior
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As CompteMajorRow
            Get
                Return CType(Me.Rows(index),CompteMajorRow)
            End Get
        End Property

        Public Event CompteMajorRowChanging As CompteMajorRowChangeEventHandler

        Public Event CompteMajorRowChanged As CompteMajorRowChangeEventHandler

        Public Event CompteMajorRowDeleting As CompteMajorRowChangeEventHandler

        Public Event CompteMajorRowDeleted As CompteMajorRowChangeEventHandler

        Public Overloads Sub AddCompteMajorRow(ByVal row As CompteMajorRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CompteMajorDataTable = CType(MyBase.Clone,CompteMajorDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CompteMajorDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnCompte = MyBase.Columns("Compte")
            Me.columnDates = MyBase.Columns("Dates")
            Me.columnDescCompte = MyBase.Columns("DescCompte")
            Me.columnGener = MyBase.Columns("Gener")
            Me.columnFebrer = MyBase.Columns("Febrer")
            Me.columnMarc = MyBase.Columns("Marc")
            Me.columnAbril = MyBase.Columns("Abril")
            Me.columnMaig = MyBase.Columns("Maig")
            Me.columnJuny = MyBase.Columns("Juny")
            Me.columnJuliol = MyBase.Columns("Juliol")
            Me.columnAgost = MyBase.Columns("Agost")
            Me.columnSetembre = MyBase.Columns("Setembre")
            Me.columnOctubre = MyBase.Columns("Octubre")
            Me.columnNovembre = MyBase.Columns("Novembre")
            Me.columnDesembre = MyBase.Columns("Desembre")
            Me.columnSaldoAnterior = MyBase.Columns("SaldoAnterior")
        End Sub

        Private Sub InitClass()
            Me.columnCompte = New Global.System.Data.DataColumn("Compte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompte)
            Me.columnDates = New Global.System.Data.DataColumn("Dates", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDates)
            Me.columnDescCompte = New Global.System.Data.DataColumn("DescCompte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescCompte)
            Me.columnGener = New Global.System.Data.DataColumn("Gener", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGener)
            Me.columnFebrer = New Global.System.Data.DataColumn("Febrer", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFebrer)
            Me.columnMarc = New Global.System.Data.DataColumn("Marc", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMarc)
            Me.columnAbril = New Global.System.Data.DataColumn("Abril", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAbril)
            Me.columnMaig = New Global.System.Data.DataColumn("Maig", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaig)
            Me.columnJuny = New Global.System.Data.DataColumn("Juny", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJuny)
            Me.columnJuliol = New Global.System.Data.DataColumn("Juliol", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJuliol)
            Me.columnAgost = New Global.System.Data.DataColumn("Agost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgost)
            Me.columnSetembre = New Global.System.Data.DataColumn("Setembre", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSetembre)
            Me.columnOctubre = New Global.System.Data.DataColumn("Octubre", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOctubre)
            Me.columnNovembre = New Global.System.Data.DataColumn("Novembre", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNovembre)
            Me.columnDesembre = New Global.System.Data.DataColumn("Desembre", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesembre)
            Me.columnSaldoAnterior = New Global.System.Data.DataColumn("SaldoAnterior", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSaldoAnterior)
        End Sub

        Public Function NewCompteMajorRow() As CompteMajorRow
            Return CType(Me.NewRow,CompteMajorRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CompteMajorRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CompteMajorRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent CompteMajorRowChanged(Me, New CompteMajorRowChangeEvent(CType(e.Row,CompteMajorRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent CompteMajorRowChanging(Me, New CompteMajorRowChangeEvent(CType(e.Row,CompteMajorRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent CompteMajorRowDeleted(Me, New CompteMajorRowChangeEvent(CType(e.Row,CompteMajorRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent CompteMajorRowDeleting(Me, New CompteMajorRowChangeEvent(CType(e.Row,CompteMajorRow), e.Action))
        End Sub

        Public Sub RemoveCompteMajorRow(ByVal row As CompteMajorRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class PunteigBancXmlDataTable
        Inherits Global.System.Data.TypedTableBase(Of PunteigBancXmlRow)

        Private columnCompte As Global.System.Data.DataColumn
        Private columnDescCompte As Global.System.Data.DataColumn
        Private columnMoneda As Global.System.Data.DataColumn
        Private columnLinia As Global.System.Data.DataColumn
        Private columnData As Global.System.Data.DataColumn
        Private columnConcepte As Global.System.Data.DataColumn
        Private columnIdEmpresa As Global.System.Data.DataColumn
        Private columnDebit As Global.System.Data.DataColumn
        Private columnCredit As Global.System.Data.DataColumn
        Private columnTotal As Global.System.Data.DataColumn
        Private columnVerificat As Global.System.Data.DataColumn
        Private columnDataIni As Global.System.Data.DataColumn
        Private columnDataFi As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "PunteigBancXml"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Public ReadOnly Property CompteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompte
            End Get
        End Property

        Public ReadOnly Property DescCompteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescCompte
            End Get
        End Property

        Public ReadOnly Property MonedaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoneda
            End Get
        End Property

        Public ReadOnly Property LiniaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLinia
            End Get
        End Property

        Public ReadOnly Property DataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnData
            End Get
        End Property

        Public ReadOnly Property ConcepteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConcepte
            End Get
        End Property

        Public ReadOnly Property IdEmpresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdEmpresa
            End Get
        End Property

        Public ReadOnly Property DebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebit
            End Get
        End Property

        Public ReadOnly Property CreditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCredit
            End Get
        End Property

        Public ReadOnly Property TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal
            End Get
        End Property

        Public ReadOnly Property VerificatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVerificat
            End Get
        End Property

        Public ReadOnly Property DataIniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataIni
            End Get
        End Property

        Public ReadOnly Property DataFiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataFi
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As PunteigBancXmlRow
            Get
                Return CType(Me.Rows(index),PunteigBancXmlRow)
            End Get
        End Property

        Public Event PunteigBancXmlRowChanging As PunteigBancXmlRowChangeEventHandler

        Public Event PunteigBancXmlRowChanged As PunteigBancXmlRowChangeEventHandler

        Public Event PunteigBancXmlRowDeleting As PunteigBancXmlRowChangeEventHandler

        Public Event PunteigBancXmlRowDeleted As PunteigBancXmlRowChangeEventHandler

        Public Overloads Sub AddPunteigBancXmlRow(ByVal row As PunteigBancXmlRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PunteigBancXmlDataTable = CType(MyBase.Clone,PunteigBancXmlDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PunteigBancXmlDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnCompte = MyBase.Columns("Compte")
            Me.columnDescCompte = MyBase.Columns("DescCompte")
            Me.columnMoneda = MyBase.Columns("Moneda")
            Me.columnLinia = MyBase.Columns("Linia")
            Me.columnData = MyBase.Columns("Data")
            Me.columnConcepte = MyBase.Columns("Concepte")
            Me.columnIdEmpresa = MyBase.Columns("IdEmpresa")
            Me.columnDebit = MyBase.Columns("Debit")
            Me.columnCredit = MyBase.Columns("Credit")
            Me.columnTotal = MyBase.Columns("Total")
            Me.columnVerificat = MyBase.Columns("Verificat")
            Me.columnDataIni = MyBase.Columns("DataIni")
            Me.columnDataFi = MyBase.Columns("DataFi")
        End Sub

        Private Sub InitClass()
            Me.columnCompte = New Global.System.Data.DataColumn("Compte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompte)
            Me.columnDescCompte = New Global.System.Data.DataColumn("DescCompte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescCompte)
            Me.columnMoneda = New Global.System.Data.DataColumn("Moneda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoneda)
            Me.columnLinia = New Global.System.Data.DataColumn("Linia", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinia)
            Me.columnData = New Global.System.Data.DataColumn("Data", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData)
            Me.columnConcepte = New Global.System.Data.DataColumn("Concepte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConcepte)
            Me.columnIdEmpresa = New Global.System.Data.DataColumn("IdEmpresa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdEmpresa)
            Me.columnDebit = New Global.System.Data.DataColumn("Debit", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebit)
            Me.columnCredit = New Global.System.Data.DataColumn("Credit", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit)
            Me.columnTotal = New Global.System.Data.DataColumn("Total", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal)
            Me.columnVerificat = New Global.System.Data.DataColumn("Verificat", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVerificat)
            Me.columnDataIni = New Global.System.Data.DataColumn("DataIni", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataIni)
            Me.columnDataFi = New Global.System.Data.DataColumn("DataFi", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataFi)
        End Sub

        Public Function NewPunteigBancXmlRow() As PunteigBancXmlRow
            Return CType(Me.NewRow,PunteigBancXmlRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PunteigBancXmlRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PunteigBancXmlRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent PunteigBancXmlRowChanged(Me, New PunteigBancXmlRowChangeEvent(CType(e.Row,PunteigBancXmlRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent PunteigBancXmlRowChanging(Me, New PunteigBancXmlRowChangeEvent(CType(e.Row,PunteigBancXmlRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent PunteigBancXmlRowDeleted(Me, New PunteigBancXmlRowChangeEvent(CType(e.Row,PunteigBancXmlRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent PunteigBancXmlRowDeleting(Me, New PunteigBancXmlRowChangeEvent(CType(e.Row,PunteigBancXmlRow), e.Action))
        End Sub

        Public Sub RemovePunteigBancXmlRow(ByVal row As PunteigBancXmlRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class ResumPunteigBancDataTable
        Inherits Global.System.Data.TypedTableBase(Of ResumPunteigBancRow)

        Private columnId As Global.System.Data.DataColumn
        Private columnSel As Global.System.Data.DataColumn
        Private columnComptePont As Global.System.Data.DataColumn
        Private columnAjuda As Global.System.Data.DataColumn
        Private columnLinia As Global.System.Data.DataColumn
        Private columnData As Global.System.Data.DataColumn
        Private columnConcepte As Global.System.Data.DataColumn
        Private columnDebit As Global.System.Data.DataColumn
        Private columnCredit As Global.System.Data.DataColumn
        Private columnOrigen As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ResumPunteigBanc"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Public ReadOnly Property IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnId
            End Get
        End Property

        Public ReadOnly Property SelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSel
            End Get
        End Property

        Public ReadOnly Property ComptePontColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComptePont
            End Get
        End Property

        Public ReadOnly Property AjudaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAjuda
            End Get
        End Property

        Public ReadOnly Property LiniaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLinia
            End Get
        End Property

        Public ReadOnly Property DataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnData
            End Get
        End Property

        Public ReadOnly Property ConcepteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConcepte
            End Get
        End Property

        Public ReadOnly Property DebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebit
            End Get
        End Property

        Public ReadOnly Property CreditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCredit
            End Get
        End Property

        Public ReadOnly Property OrigenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrigen
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ResumPunteigBancRow
            Get
                Return CType(Me.Rows(index),ResumPunteigBancRow)
            End Get
        End Property

        Public Event ResumPunteigBancRowChanging As ResumPunteigBancRowChangeEventHandler

        Public Event ResumPunteigBancRowChanged As ResumPunteigBancRowChangeEventHandler

        Public Event ResumPunteigBancRowDeleting As ResumPunteigBancRowChangeEventHandler

        Public Event ResumPunteigBancRowDeleted As ResumPunteigBancRowChangeEventHandler

        Public Overloads Sub AddResumPunteigBancRow(ByVal row As ResumPunteigBancRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ResumPunteigBancDataTable = CType(MyBase.Clone,ResumPunteigBancDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ResumPunteigBancDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnId = MyBase.Columns("Id")
            Me.columnSel = MyBase.Columns("Sel")
            Me.columnComptePont = MyBase.Columns("ComptePont")
            Me.columnAjuda = MyBase.Columns("Ajuda")
            Me.columnLinia = MyBase.Columns("Linia")
            Me.columnData = MyBase.Columns("Data")
            Me.columnConcepte = MyBase.Columns("Concepte")
            Me.columnDebit = MyBase.Columns("Debit")
            Me.columnCredit = MyBase.Columns("Credit")
            Me.columnOrigen = MyBase.Columns("Origen")
        End Sub

        Private Sub InitClass()
            Me.columnId = New Global.System.Data.DataColumn("Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId)
            Me.columnSel = New Global.System.Data.DataColumn("Sel", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSel)
            Me.columnComptePont = New Global.System.Data.DataColumn("ComptePont", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComptePont)
            Me.columnAjuda = New Global.System.Data.DataColumn("Ajuda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAjuda)
            Me.columnLinia = New Global.System.Data.DataColumn("Linia", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinia)
            Me.columnData = New Global.System.Data.DataColumn("Data", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData)
            Me.columnConcepte = New Global.System.Data.DataColumn("Concepte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConcepte)
            Me.columnDebit = New Global.System.Data.DataColumn("Debit", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebit)
            Me.columnCredit = New Global.System.Data.DataColumn("Credit", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit)
            Me.columnOrigen = New Global.System.Data.DataColumn("Origen", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrigen)
        End Sub

        Public Function NewResumPunteigBancRow() As ResumPunteigBancRow
            Return CType(Me.NewRow,ResumPunteigBancRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ResumPunteigBancRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ResumPunteigBancRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ResumPunteigBancRowChanged(Me, New ResumPunteigBancRowChangeEvent(CType(e.Row,ResumPunteigBancRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ResumPunteigBancRowChanging(Me, New ResumPunteigBancRowChangeEvent(CType(e.Row,ResumPunteigBancRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ResumPunteigBancRowDeleted(Me, New ResumPunteigBancRowChangeEvent(CType(e.Row,ResumPunteigBancRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ResumPunteigBancRowDeleting(Me, New ResumPunteigBancRowChangeEvent(CType(e.Row,ResumPunteigBancRow), e.Action))
        End Sub

        Public Sub RemoveResumPunteigBancRow(ByVal row As ResumPunteigBancRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class TotalCompteSaldoMesDataTable
        Inherits Global.System.Data.TypedTableBase(Of TotalCompteSaldoMesRow)

        Private columnTDebit As Global.System.Data.DataColumn
        Private columnTCredit As Global.System.Data.DataColumn
        Private columnMes As Global.System.Data.DataColumn
        Private columnMoneda As Global.System.Data.DataColumn
        Private columnIdEmpresa As Global.System.Data.DataColumn
        Private columnCompte As Global.System.Data.DataColumn
        Private columnCanviDivisa As Global.System.Data.DataColumn
        Private columnSaldo As Global.System.Data.DataColumn
        Private columnDescCompte As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "TotalCompteSaldoMes"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Public ReadOnly Property TDebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTDebit
            End Get
        End Property

        Public ReadOnly Property TCreditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTCredit
            End Get
        End Property

        Public ReadOnly Property MesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMes
            End Get
        End Property

        Public ReadOnly Property MonedaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoneda
            End Get
        End Property

        Public ReadOnly Property IdEmpresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdEmpresa
            End Get
        End Property

        Public ReadOnly Property CompteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompte
            End Get
        End Property

        Public ReadOnly Property CanviDivisaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCanviDivisa
            End Get
        End Property

        Public ReadOnly Property SaldoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSaldo
            End Get
        End Property

        Public ReadOnly Property DescCompteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescCompte
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As TotalCompteSaldoMesRow
            Get
                Return CType(Me.Rows(index),TotalCompteSaldoMesRow)
            End Get
        End Property

        Public Event TotalCompteSaldoMesRowChanging As TotalCompteSaldoMesRowChangeEventHandler

        Public Event TotalCompteSaldoMesRowChanged As TotalCompteSaldoMesRowChangeEventHandler

        Public Event TotalCompteSaldoMesRowDeleting As TotalCompteSaldoMesRowChangeEventHandler

        Public Event TotalCompteSaldoMesRowDeleted As TotalCompteSaldoMesRowChangeEventHandler

        Public Overloads Sub AddTotalCompteSaldoMesRow(ByVal row As TotalCompteSaldoMesRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TotalCompteSaldoMesDataTable = CType(MyBase.Clone,TotalCompteSaldoMesDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TotalCompteSaldoMesDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnTDebit = MyBase.Columns("TDebit")
            Me.columnTCredit = MyBase.Columns("TCredit")
            Me.columnMes = MyBase.Columns("Mes")
            Me.columnMoneda = MyBase.Columns("Moneda")
            Me.columnIdEmpresa = MyBase.Columns("IdEmpresa")
            Me.columnCompte = MyBase.Columns("Compte")
            Me.columnCanviDivisa = MyBase.Columns("CanviDivisa")
            Me.columnSaldo = MyBase.Columns("Saldo")
            Me.columnDescCompte = MyBase.Columns("DescCompte")
        End Sub

        Private Sub InitClass()
            Me.columnTDebit = New Global.System.Data.DataColumn("TDebit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTDebit)
            Me.columnTCredit = New Global.System.Data.DataColumn("TCredit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTCredit)
            Me.columnMes = New Global.System.Data.DataColumn("Mes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMes)
            Me.columnMoneda = New Global.System.Data.DataColumn("Moneda", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoneda)
            Me.columnIdEmpresa = New Global.System.Data.DataColumn("IdEmpresa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdEmpresa)
            Me.columnCompte = New Global.System.Data.DataColumn("Compte", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompte)
            Me.columnCanviDivisa = New Global.System.Data.DataColumn("CanviDivisa", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCanviDivisa)
            Me.columnSaldo = New Global.System.Data.DataColumn("Saldo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSaldo)
            Me.columnDescCompte = New Global.System.Data.DataColumn("DescCompte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescCompte)
        End Sub

        Public Function NewTotalCompteSaldoMesRow() As TotalCompteSaldoMesRow
            Return CType(Me.NewRow,TotalCompteSaldoMesRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TotalCompteSaldoMesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TotalCompteSaldoMesRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent TotalCompteSaldoMesRowChanged(Me, New TotalCompteSaldoMesRowChangeEvent(CType(e.Row,TotalCompteSaldoMesRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent TotalCompteSaldoMesRowChanging(Me, New TotalCompteSaldoMesRowChangeEvent(CType(e.Row,TotalCompteSaldoMesRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent TotalCompteSaldoMesRowDeleted(Me, New TotalCompteSaldoMesRowChangeEvent(CType(e.Row,TotalCompteSaldoMesRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent TotalCompteSaldoMesRowDeleting(Me, New TotalCompteSaldoMesRowChangeEvent(CType(e.Row,TotalCompteSaldoMesRow), e.Action))
        End Sub

        Public Sub RemoveTotalCompteSaldoMesRow(ByVal row As TotalCompteSaldoMesRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class TotalCompteSaldoDataTable
        Inherits Global.System.Data.TypedTableBase(Of TotalCompteSaldoRow)

        Private columnTDebit As Global.System.Data.DataColumn
        Private columnTCredit As Global.System.Data.DataColumn
        Private columnIdEmpresa As Global.System.Data.DataColumn
        Private columnMoneda As Global.System.Data.DataColumn
        Private columnCompte As Global.System.Data.DataColumn
        Private columnCanviDivisa As Global.System.Data.DataColumn
        Private columnDescCompte As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "TotalCompteSaldo"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Public ReadOnly Property TDebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTDebit
            End Get
        End Property

        Public ReadOnly Property TCreditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTCredit
            End Get
        End Property

        Public ReadOnly Property IdEmpresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdEmpresa
            End Get
        End Property

        Public ReadOnly Property MonedaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoneda
            End Get
        End Property

        Public ReadOnly Property CompteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompte
            End Get
        End Property

        Public ReadOnly Property CanviDivisaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCanviDivisa
            End Get
        End Property

        Public ReadOnly Property DescCompteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescCompte
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As TotalCompteSaldoRow
            Get
                Return CType(Me.Rows(index),TotalCompteSaldoRow)
            End Get
        End Property

        Public Event TotalCompteSaldoRowChanging As TotalCompteSaldoRowChangeEventHandler

        Public Event TotalCompteSaldoRowChanged As TotalCompteSaldoRowChangeEventHandler

        Public Event TotalCompteSaldoRowDeleting As TotalCompteSaldoRowChangeEventHandler

        Public Event TotalCompteSaldoRowDeleted As TotalCompteSaldoRowChangeEventHandler

        Public Overloads Sub AddTotalCompteSaldoRow(ByVal row As TotalCompteSaldoRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TotalCompteSaldoDataTable = CType(MyBase.Clone,TotalCompteSaldoDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TotalCompteSaldoDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnTDebit = MyBase.Columns("TDebit")
            Me.columnTCredit = MyBase.Columns("TCredit")
            Me.columnIdEmpresa = MyBase.Columns("IdEmpresa")
            Me.columnMoneda = MyBase.Columns("Moneda")
            Me.columnCompte = MyBase.Columns("Compte")
            Me.columnCanviDivisa = MyBase.Columns("CanviDivisa")
            Me.columnDescCompte = MyBase.Columns("DescCompte")
        End Sub

        Private Sub InitClass()
            Me.columnTDebit = New Global.System.Data.DataColumn("TDebit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTDebit)
            Me.columnTCredit = New Global.System.Data.DataColumn("TCredit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTCredit)
            Me.columnIdEmpresa = New Global.System.Data.DataColumn("IdEmpresa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdEmpresa)
            Me.columnMoneda = New Global.System.Data.DataColumn("Moneda", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoneda)
            Me.columnCompte = New Global.System.Data.DataColumn("Compte", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompte)
            Me.columnCanviDivisa = New Global.System.Data.DataColumn("CanviDivisa", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCanviDivisa)
            Me.columnDescCompte = New Global.System.Data.DataColumn("DescCompte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescCompte)
        End Sub

        Public Function NewTotalCompteSaldoRow() As TotalCompteSaldoRow
            Return CType(Me.NewRow,TotalCompteSaldoRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TotalCompteSaldoRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TotalCompteSaldoRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent TotalCompteSaldoRowChanged(Me, New TotalCompteSaldoRowChangeEvent(CType(e.Row,TotalCompteSaldoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent TotalCompteSaldoRowChanging(Me, New TotalCompteSaldoRowChangeEvent(CType(e.Row,TotalCompteSaldoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent TotalCompteSaldoRowDeleted(Me, New TotalCompteSaldoRowChangeEvent(CType(e.Row,TotalCompteSaldoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent TotalCompteSaldoRowDeleting(Me, New TotalCompteSaldoRowChangeEvent(CType(e.Row,TotalCompteSaldoRow), e.Action))
        End Sub

        Public Sub RemoveTotalCompteSaldoRow(ByVal row As TotalCompteSaldoRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class MajorOperacio0DataTable
        Inherits Global.System.Data.TypedTableBase(Of MajorOperacio0Row)

        Private columnCompte As Global.System.Data.DataColumn
        Private columnTotalMes As Global.System.Data.DataColumn
        Private columnDebit As Global.System.Data.DataColumn
        Private columnCredit As Global.System.Data.DataColumn
        Private columnMoneda As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "MajorOperacio0"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Public ReadOnly Property CompteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompte
            End Get
        End Property

        Public ReadOnly Property TotalMesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalMes
            End Get
        End Property

        Public ReadOnly Property DebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebit
            End Get
        End Property

        Public ReadOnly Property CreditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCredit
            End Get
        End Property

        Public ReadOnly Property MonedaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoneda
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As MajorOperacio0Row
            Get
                Return CType(Me.Rows(index),MajorOperacio0Row)
            End Get
        End Property

        Public Event MajorOperacio0RowChanging As MajorOperacio0RowChangeEventHandler

        Public Event MajorOperacio0RowChanged As MajorOperacio0RowChangeEventHandler

        Public Event MajorOperacio0RowDeleting As MajorOperacio0RowChangeEventHandler

        Public Event MajorOperacio0RowDeleted As MajorOperacio0RowChangeEventHandler

        Public Overloads Sub AddMajorOperacio0Row(ByVal row As MajorOperacio0Row)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MajorOperacio0DataTable = CType(MyBase.Clone,MajorOperacio0DataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MajorOperacio0DataTable()
        End Function

        Friend Sub InitVars()
            Me.columnCompte = MyBase.Columns("Compte")
            Me.columnTotalMes = MyBase.Columns("TotalMes")
            Me.columnDebit = MyBase.Columns("Debit")
            Me.columnCredit = MyBase.Columns("Credit")
            Me.columnMoneda = MyBase.Columns("Moneda")
        End Sub

        Private Sub InitClass()
            Me.columnCompte = New Global.System.Data.DataColumn("Compte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompte)
            Me.columnTotalMes = New Global.System.Data.DataColumn("TotalMes", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalMes)
            Me.columnDebit = New Global.System.Data.DataColumn("Debit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebit)
            Me.columnCredit = New Global.System.Data.DataColumn("Credit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit)
            Me.columnMoneda = New Global.System.Data.DataColumn("Moneda", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoneda)
        End Sub

        Public Function NewMajorOperacio0Row() As MajorOperacio0Row
            Return CType(Me.NewRow,MajorOperacio0Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MajorOperacio0Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MajorOperacio0Row)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent MajorOperacio0RowChanged(Me, New MajorOperacio0RowChangeEvent(CType(e.Row,MajorOperacio0Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent MajorOperacio0RowChanging(Me, New MajorOperacio0RowChangeEvent(CType(e.Row,MajorOperacio0Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent MajorOperacio0RowDeleted(Me, New MajorOperacio0RowChangeEvent(CType(e.Row,MajorOperacio0Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent MajorOperacio0RowDeleting(Me, New MajorOperacio0RowChangeEvent(CType(e.Row,MajorOperacio0Row), e.Action))
        End Sub

        Public Sub RemoveMajorOperacio0Row(ByVal row As MajorOperacio0Row)
            Me.Rows.Remove(row)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class CentreCostDataTable
        Inherits Global.System.Data.TypedTableBase(Of CentreCostRow)

        Private columnId As Global.System.Data.DataColumn
        Private columnCodi As Global.System.Data.DataColumn
        Private columnDesignacio As Global.System.Data.DataColumn
        Private columnidempresa As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "CentreCost"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Public ReadOnly Property IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnId
            End Get
        End Property

        Public ReadOnly Property CodiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodi
            End Get
        End Property

        Public ReadOnly Property DesignacioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesignacio
            End Get
        End Property

        Public ReadOnly Property idempresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidempresa
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As CentreCostRow
            Get
                Return CType(Me.Rows(index),CentreCostRow)
            End Get
        End Property

        Public Event CentreCostRowChanging As CentreCostRowChangeEventHandler

        Public Event CentreCostRowChanged As CentreCostRowChangeEventHandler

        Public Event CentreCostRowDeleting As CentreCostRowChangeEventHandler

        Public Event CentreCostRowDeleted As CentreCostRowChangeEventHandler

        Public Overloads Sub AddCentreCostRow(ByVal row As CentreCostRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CentreCostDataTable = CType(MyBase.Clone,CentreCostDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CentreCostDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnId = MyBase.Columns("Id")
            Me.columnCodi = MyBase.Columns("Codi")
            Me.columnDesignacio = MyBase.Columns("Designacio")
            Me.columnidempresa = MyBase.Columns("idempresa")
        End Sub

        Private Sub InitClass()
            Me.columnId = New Global.System.Data.DataColumn("Id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId)
            Me.columnCodi = New Global.System.Data.DataColumn("Codi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodi)
            Me.columnDesignacio = New Global.System.Data.DataColumn("Designacio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesignacio)
            Me.columnidempresa = New Global.System.Data.DataColumn("idempresa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidempresa)
        End Sub

        Public Function NewCentreCostRow() As CentreCostRow
            Return CType(Me.NewRow,CentreCostRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CentreCostRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CentreCostRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent CentreCostRowChanged(Me, New CentreCostRowChangeEvent(CType(e.Row,CentreCostRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent CentreCostRowChanging(Me, New CentreCostRowChangeEvent(CType(e.Row,CentreCostRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent CentreCostRowDeleted(Me, New CentreCostRowChangeEvent(CType(e.Row,CentreCostRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent CentreCostRowDeleting(Me, New CentreCostRowChangeEvent(CType(e.Row,CentreCostRow), e.Action))
        End Sub

        Public Sub RemoveCentreCostRow(ByVal row As CentreCostRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class MonedaDataTable
        Inherits Global.System.Data.TypedTableBase(Of MonedaRow)

        Private columnid As Global.System.Data.DataColumn
        Private columnSimbol As Global.System.Data.DataColumn
        Private columnNomMoneda As Global.System.Data.DataColumn
        Private columnValor As Global.System.Data.DataColumn
        Private columnDataActuaVal As Global.System.Data.DataColumn
        Private columnGeneraDivisa As Global.System.Data.DataColumn
        Private columnIdEmpresa As Global.System.Data.DataColumn
        Private columnNomExercici As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Moneda"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property

        Public ReadOnly Property SimbolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSimbol
            End Get
        End Property

        Public ReadOnly Property NomMonedaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomMoneda
            End Get
        End Property

        Public ReadOnly Property ValorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValor
            End Get
        End Property

        Public ReadOnly Property DataActuaValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataActuaVal
            End Get
        End Property

        Public ReadOnly Property GeneraDivisaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGeneraDivisa
            End Get
        End Property

        Public ReadOnly Property IdEmpresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdEmpresa
            End Get
        End Property

        Public ReadOnly Property NomExerciciColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomExercici
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As MonedaRow
            Get
                Return CType(Me.Rows(index),MonedaRow)
            End Get
        End Property

        Public Event MonedaRowChanging As MonedaRowChangeEventHandler

        Public Event MonedaRowChanged As MonedaRowChangeEventHandler

        Public Event MonedaRowDeleting As MonedaRowChangeEventHandler

        Public Event MonedaRowDeleted As MonedaRowChangeEventHandler

        Public Overloads Sub AddMonedaRow(ByVal row As MonedaRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MonedaDataTable = CType(MyBase.Clone,MonedaDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MonedaDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnSimbol = MyBase.Columns("Simbol")
            Me.columnNomMoneda = MyBase.Columns("NomMoneda")
            Me.columnValor = MyBase.Columns("Valor")
            Me.columnDataActuaVal = MyBase.Columns("DataActuaVal")
            Me.columnGeneraDivisa = MyBase.Columns("GeneraDivisa")
            Me.columnIdEmpresa = MyBase.Columns("IdEmpresa")
            Me.columnNomExercici = MyBase.Columns("NomExercici")
        End Sub

        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnSimbol = New Global.System.Data.DataColumn("Simbol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSimbol)
            Me.columnNomMoneda = New Global.System.Data.DataColumn("NomMoneda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomMoneda)
            Me.columnValor = New Global.System.Data.DataColumn("Valor", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValor)
            Me.columnDataActuaVal = New Global.System.Data.DataColumn("DataActuaVal", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataActuaVal)
            Me.columnGeneraDivisa = New Global.System.Data.DataColumn("GeneraDivisa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGeneraDivisa)
            Me.columnIdEmpresa = New Global.System.Data.DataColumn("IdEmpresa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdEmpresa)
            Me.columnNomExercici = New Global.System.Data.DataColumn("NomExercici", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomExercici)
        End Sub

        Public Function NewMonedaRow() As MonedaRow
            Return CType(Me.NewRow,MonedaRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MonedaRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MonedaRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent MonedaRowChanged(Me, New MonedaRowChangeEvent(CType(e.Row,MonedaRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent MonedaRowChanging(Me, New MonedaRowChangeEvent(CType(e.Row,MonedaRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent MonedaRowDeleted(Me, New MonedaRowChangeEvent(CType(e.Row,MonedaRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent MonedaRowDeleting(Me, New MonedaRowChangeEvent(CType(e.Row,MonedaRow), e.Action))
        End Sub

        Public Sub RemoveMonedaRow(ByVal row As MonedaRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class MajorAuxDataTable
        Inherits Global.System.Data.TypedTableBase(Of MajorAuxRow)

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

        Public Sub New()
            MyBase.New
            Me.TableName = "MajorAux"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Public ReadOnly Property OperacioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOperacio
            End Get
        End Property

        Public ReadOnly Property ApuntColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnApunt
            End Get
        End Property

        Public ReadOnly Property DatesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDates
            End Get
        End Property

        Public ReadOnly Property MonedaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoneda
            End Get
        End Property

        Public ReadOnly Property CanviColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCanvi
            End Get
        End Property

        Public ReadOnly Property CompteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompte
            End Get
        End Property

        Public ReadOnly Property ClauColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClau
            End Get
        End Property

        Public ReadOnly Property DebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebit
            End Get
        End Property

        Public ReadOnly Property VencimentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVenciment
            End Get
        End Property

        Public ReadOnly Property EstatOperacioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEstatOperacio
            End Get
        End Property

        Public ReadOnly Property UsuariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsuari
            End Get
        End Property

        Public ReadOnly Property CreditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCredit
            End Get
        End Property

        Public ReadOnly Property NomExerciciColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomExercici
            End Get
        End Property

        Public ReadOnly Property CentreCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCentreCost
            End Get
        End Property

        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property

        Public ReadOnly Property ConcepteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConcepte
            End Get
        End Property

        Public ReadOnly Property ConciliatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConciliat
            End Get
        End Property

        Public ReadOnly Property DescCompteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescCompte
            End Get
        End Property

        Public ReadOnly Property ImportColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImport
            End Get
        End Property

        Public ReadOnly Property IdEmpresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdEmpresa
            End Get
        End Property

        Public ReadOnly Property ContConciColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContConci
            End Get
        End Property

        Public ReadOnly Property NumAmortitzacioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumAmortitzacio
            End Get
        End Property

        Public ReadOnly Property DocumentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocument
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As MajorAuxRow
            Get
                Return CType(Me.Rows(index),MajorAuxRow)
            End Get
        End Property

        Public Event MajorAuxRowChanging As MajorAuxRowChangeEventHandler

        Public Event MajorAuxRowChanged As MajorAuxRowChangeEventHandler

        Public Event MajorAuxRowDeleting As MajorAuxRowChangeEventHandler

        Public Event MajorAuxRowDeleted As MajorAuxRowChangeEventHandler

        Public Overloads Sub AddMajorAuxRow(ByVal row As MajorAuxRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MajorAuxDataTable = CType(MyBase.Clone,MajorAuxDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MajorAuxDataTable()
        End Function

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
        End Sub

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
            Me.columnIdEmpresa = New Global.System.Data.DataColumn("IdEmpresa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdEmpresa)
            Me.columnContConci = New Global.System.Data.DataColumn("ContConci", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContConci)
            Me.columnNumAmortitzacio = New Global.System.Data.DataColumn("NumAmortitzacio", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumAmortitzacio)
            Me.columnDocument = New Global.System.Data.DataColumn("Document", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocument)
        End Sub

        Public Function NewMajorAuxRow() As MajorAuxRow
            Return CType(Me.NewRow,MajorAuxRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MajorAuxRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MajorAuxRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent MajorAuxRowChanged(Me, New MajorAuxRowChangeEvent(CType(e.Row,MajorAuxRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent MajorAuxRowChanging(Me, New MajorAuxRowChangeEvent(CType(e.Row,MajorAuxRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent MajorAuxRowDeleted(Me, New MajorAuxRowChangeEvent(CType(e.Row,MajorAuxRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent MajorAuxRowDeleting(Me, New MajorAuxRowChangeEvent(CType(e.Row,MajorAuxRow), e.Action))
        End Sub

        Public Sub RemoveMajorAuxRow(ByVal row As MajorAuxRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class ImpostDataTable
        Inherits Global.System.Data.TypedTableBase(Of ImpostRow)

        Private columnTipus As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Impost"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Public ReadOnly Property TipusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipus
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ImpostRow
            Get
                Return CType(Me.Rows(index),ImpostRow)
            End Get
        End Property

        Public Event ImpostRowChanging As ImpostRowChangeEventHandler

        Public Event ImpostRowChanged As ImpostRowChangeEventHandler

        Public Event ImpostRowDeleting As ImpostRowChangeEventHandler

        Public Event ImpostRowDeleted As ImpostRowChangeEventHandler

        Public Overloads Sub AddImpostRow(ByVal row As ImpostRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ImpostDataTable = CType(MyBase.Clone,ImpostDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ImpostDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnTipus = MyBase.Columns("Tipus")
        End Sub

        Private Sub InitClass()
            Me.columnTipus = New Global.System.Data.DataColumn("Tipus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipus)
        End Sub

        Public Function NewImpostRow() As ImpostRow
            Return CType(Me.NewRow,ImpostRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ImpostRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ImpostRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ImpostRowChanged(Me, New ImpostRowChangeEvent(CType(e.Row,ImpostRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ImpostRowChanging(Me, New ImpostRowChangeEvent(CType(e.Row,ImpostRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ImpostRowDeleted(Me, New ImpostRowChangeEvent(CType(e.Row,ImpostRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ImpostRowDeleting(Me, New ImpostRowChangeEvent(CType(e.Row,ImpostRow), e.Action))
        End Sub

        Public Sub RemoveImpostRow(ByVal row As ImpostRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class ExerciciAntDataTable
        Inherits Global.System.Data.TypedTableBase(Of ExerciciAntRow)

        Private columnNomExercici As Global.System.Data.DataColumn
        Private columnDataInici As Global.System.Data.DataColumn
        Private columnDataFinal As Global.System.Data.DataColumn
        Private columnEstatExercici As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ExerciciAnt"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Public ReadOnly Property NomExerciciColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomExercici
            End Get
        End Property

        Public ReadOnly Property DataIniciColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataInici
            End Get
        End Property

        Public ReadOnly Property DataFinalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataFinal
            End Get
        End Property

        Public ReadOnly Property EstatExerciciColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEstatExercici
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ExerciciAntRow
            Get
                Return CType(Me.Rows(index),ExerciciAntRow)
            End Get
        End Property

        Public Event ExerciciAntRowChanging As ExerciciAntRowChangeEventHandler

        Public Event ExerciciAntRowChanged As ExerciciAntRowChangeEventHandler

        Public Event ExerciciAntRowDeleting As ExerciciAntRowChangeEventHandler

        Public Event ExerciciAntRowDeleted As ExerciciAntRowChangeEventHandler

        Public Overloads Sub AddExerciciAntRow(ByVal row As ExerciciAntRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ExerciciAntDataTable = CType(MyBase.Clone,ExerciciAntDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ExerciciAntDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnNomExercici = MyBase.Columns("NomExercici")
            Me.columnDataInici = MyBase.Columns("DataInici")
            Me.columnDataFinal = MyBase.Columns("DataFinal")
            Me.columnEstatExercici = MyBase.Columns("EstatExercici")
        End Sub

        Private Sub InitClass()
            Me.columnNomExercici = New Global.System.Data.DataColumn("NomExercici", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomExercici)
            Me.columnDataInici = New Global.System.Data.DataColumn("DataInici", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataInici)
            Me.columnDataFinal = New Global.System.Data.DataColumn("DataFinal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataFinal)
            Me.columnEstatExercici = New Global.System.Data.DataColumn("EstatExercici", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstatExercici)
        End Sub

        Public Function NewExerciciAntRow() As ExerciciAntRow
            Return CType(Me.NewRow,ExerciciAntRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ExerciciAntRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ExerciciAntRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ExerciciAntRowChanged(Me, New ExerciciAntRowChangeEvent(CType(e.Row,ExerciciAntRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ExerciciAntRowChanging(Me, New ExerciciAntRowChangeEvent(CType(e.Row,ExerciciAntRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ExerciciAntRowDeleted(Me, New ExerciciAntRowChangeEvent(CType(e.Row,ExerciciAntRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ExerciciAntRowDeleting(Me, New ExerciciAntRowChangeEvent(CType(e.Row,ExerciciAntRow), e.Action))
        End Sub

        Public Sub RemoveExerciciAntRow(ByVal row As ExerciciAntRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class MajorConcilDataTable
        Inherits Global.System.Data.TypedTableBase(Of MajorConcilRow)

        Private columnOperacio As Global.System.Data.DataColumn
        Private columnApunt As Global.System.Data.DataColumn
        Private columnDates As Global.System.Data.DataColumn
        Private columnMoneda As Global.System.Data.DataColumn
        Private columnBaseImponible As Global.System.Data.DataColumn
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
        Private columnBaseTributaria As Global.System.Data.DataColumn
        Private columnTotalSal As Global.System.Data.DataColumn
        Private columnDia As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "MajorConcil"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Public ReadOnly Property OperacioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOperacio
            End Get
        End Property

        Public ReadOnly Property ApuntColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnApunt
            End Get
        End Property

        Public ReadOnly Property DatesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDates
            End Get
        End Property

        Public ReadOnly Property MonedaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoneda
            End Get
        End Property

        Public ReadOnly Property BaseImponibleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaseImponible
            End Get
        End Property

        Public ReadOnly Property CompteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompte
            End Get
        End Property

        Public ReadOnly Property ClauColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClau
            End Get
        End Property

        Public ReadOnly Property DebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebit
            End Get
        End Property

        Public ReadOnly Property VencimentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVenciment
            End Get
        End Property

        Public ReadOnly Property EstatOperacioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEstatOperacio
            End Get
        End Property

        Public ReadOnly Property UsuariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsuari
            End Get
        End Property

        Public ReadOnly Property CreditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCredit
            End Get
        End Property

        Public ReadOnly Property NomExerciciColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomExercici
            End Get
        End Property

        Public ReadOnly Property CentreCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCentreCost
            End Get
        End Property

        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property

        Public ReadOnly Property ConcepteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConcepte
            End Get
        End Property

        Public ReadOnly Property ConciliatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConciliat
            End Get
        End Property

        Public ReadOnly Property DescCompteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescCompte
            End Get
        End Property

        Public ReadOnly Property ImportColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImport
            End Get
        End Property

        Public ReadOnly Property IdEmpresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdEmpresa
            End Get
        End Property

        Public ReadOnly Property ContConciColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContConci
            End Get
        End Property

        Public ReadOnly Property NumAmortitzacioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumAmortitzacio
            End Get
        End Property

        Public ReadOnly Property DocumentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocument
            End Get
        End Property

        Public ReadOnly Property ImportMultiMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImportMultiM
            End Get
        End Property

        Public ReadOnly Property BaseTributariaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaseTributaria
            End Get
        End Property

        Public ReadOnly Property TotalSalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalSal
            End Get
        End Property

        Public ReadOnly Property DiaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDia
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As MajorConcilRow
            Get
                Return CType(Me.Rows(index),MajorConcilRow)
            End Get
        End Property

        Public Event MajorConcilRowChanging As MajorConcilRowChangeEventHandler

        Public Event MajorConcilRowChanged As MajorConcilRowChangeEventHandler

        Public Event MajorConcilRowDeleting As MajorConcilRowChangeEventHandler

        Public Event MajorConcilRowDeleted As MajorConcilRowChangeEventHandler

        Public Overloads Sub AddMajorConcilRow(ByVal row As MajorConcilRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MajorConcilDataTable = CType(MyBase.Clone,MajorConcilDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MajorConcilDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnOperacio = MyBase.Columns("Operacio")
            Me.columnApunt = MyBase.Columns("Apunt")
            Me.columnDates = MyBase.Columns("Dates")
            Me.columnMoneda = MyBase.Columns("Moneda")
            Me.columnBaseImponible = MyBase.Columns("BaseImponible")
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
            Me.columnImportMultiM = MyBase.Columns("ImportMultiM")
            Me.columnBaseTributaria = MyBase.Columns("BaseTributaria")
            Me.columnTotalSal = MyBase.Columns("TotalSal")
            Me.columnDia = MyBase.Columns("Dia")
        End Sub

        Private Sub InitClass()
            Me.columnOperacio = New Global.System.Data.DataColumn("Operacio", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperacio)
            Me.columnApunt = New Global.System.Data.DataColumn("Apunt", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnApunt)
            Me.columnDates = New Global.System.Data.DataColumn("Dates", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDates)
            Me.columnMoneda = New Global.System.Data.DataColumn("Moneda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoneda)
            Me.columnBaseImponible = New Global.System.Data.DataColumn("BaseImponible", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBaseImponible)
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
            Me.columnIdEmpresa = New Global.System.Data.DataColumn("IdEmpresa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdEmpresa)
            Me.columnContConci = New Global.System.Data.DataColumn("ContConci", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContConci)
            Me.columnNumAmortitzacio = New Global.System.Data.DataColumn("NumAmortitzacio", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumAmortitzacio)
            Me.columnDocument = New Global.System.Data.DataColumn("Document", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocument)
            Me.columnImportMultiM = New Global.System.Data.DataColumn("ImportMultiM", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImportMultiM)
            Me.columnBaseTributaria = New Global.System.Data.DataColumn("BaseTributaria", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBaseTributaria)
            Me.columnTotalSal = New Global.System.Data.DataColumn("TotalSal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalSal)
            Me.columnDia = New Global.System.Data.DataColumn("Dia", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDia)
        End Sub

        Public Function NewMajorConcilRow() As MajorConcilRow
            Return CType(Me.NewRow,MajorConcilRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MajorConcilRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MajorConcilRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent MajorConcilRowChanged(Me, New MajorConcilRowChangeEvent(CType(e.Row,MajorConcilRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent MajorConcilRowChanging(Me, New MajorConcilRowChangeEvent(CType(e.Row,MajorConcilRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent MajorConcilRowDeleted(Me, New MajorConcilRowChangeEvent(CType(e.Row,MajorConcilRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent MajorConcilRowDeleting(Me, New MajorConcilRowChangeEvent(CType(e.Row,MajorConcilRow), e.Action))
        End Sub

        Public Sub RemoveMajorConcilRow(ByVal row As MajorConcilRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class ComptesConcilDataTable
        Inherits Global.System.Data.TypedTableBase(Of ComptesConcilRow)

        Private columnCompte As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ComptesConcil"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Public ReadOnly Property CompteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompte
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ComptesConcilRow
            Get
                Return CType(Me.Rows(index),ComptesConcilRow)
            End Get
        End Property

        Public Event ComptesConcilRowChanging As ComptesConcilRowChangeEventHandler

        Public Event ComptesConcilRowChanged As ComptesConcilRowChangeEventHandler

        Public Event ComptesConcilRowDeleting As ComptesConcilRowChangeEventHandler

        Public Event ComptesConcilRowDeleted As ComptesConcilRowChangeEventHandler

        Public Overloads Sub AddComptesConcilRow(ByVal row As ComptesConcilRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ComptesConcilDataTable = CType(MyBase.Clone,ComptesConcilDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ComptesConcilDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnCompte = MyBase.Columns("Compte")
        End Sub

        Private Sub InitClass()
            Me.columnCompte = New Global.System.Data.DataColumn("Compte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompte)
        End Sub

        Public Function NewComptesConcilRow() As ComptesConcilRow
            Return CType(Me.NewRow,ComptesConcilRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ComptesConcilRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ComptesConcilRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ComptesConcilRowChanged(Me, New ComptesConcilRowChangeEvent(CType(e.Row,ComptesConcilRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ComptesConcilRowChanging(Me, New ComptesConcilRowChangeEvent(CType(e.Row,ComptesConcilRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ComptesConcilRowDeleted(Me, New ComptesConcilRowChangeEvent(CType(e.Row,ComptesConcilRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ComptesConcilRowDeleting(Me, New ComptesConcilRowChangeEvent(CType(e.Row,ComptesConcilRow), e.Action))
        End Sub

        Public Sub RemoveComptesConcilRow(ByVal row As ComptesConcilRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class ResumIGIDataTable
        Inherits Global.System.Data.TypedTableBase(Of ResumIGIRow)

        Private columnIGIValor As Global.System.Data.DataColumn
        Private columnBaseTributaria As Global.System.Data.DataColumn
        Private columnQuotaIGI As Global.System.Data.DataColumn
        Private columnTotal As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ResumIGI"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Public ReadOnly Property IGIValorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIGIValor
            End Get
        End Property

        Public ReadOnly Property BaseTributariaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaseTributaria
            End Get
        End Property

        Public ReadOnly Property QuotaIGIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuotaIGI
            End Get
        End Property

        Public ReadOnly Property TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ResumIGIRow
            Get
                Return CType(Me.Rows(index),ResumIGIRow)
            End Get
        End Property

        Public Event ResumIGIRowChanging As ResumIGIRowChangeEventHandler

        Public Event ResumIGIRowChanged As ResumIGIRowChangeEventHandler

        Public Event ResumIGIRowDeleting As ResumIGIRowChangeEventHandler

        Public Event ResumIGIRowDeleted As ResumIGIRowChangeEventHandler

        Public Overloads Sub AddResumIGIRow(ByVal row As ResumIGIRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ResumIGIDataTable = CType(MyBase.Clone,ResumIGIDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ResumIGIDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnIGIValor = MyBase.Columns("IGIValor")
            Me.columnBaseTributaria = MyBase.Columns("BaseTributaria")
            Me.columnQuotaIGI = MyBase.Columns("QuotaIGI")
            Me.columnTotal = MyBase.Columns("Total")
        End Sub

        Private Sub InitClass()
            Me.columnIGIValor = New Global.System.Data.DataColumn("IGIValor", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIGIValor)
            Me.columnBaseTributaria = New Global.System.Data.DataColumn("BaseTributaria", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBaseTributaria)
            Me.columnQuotaIGI = New Global.System.Data.DataColumn("QuotaIGI", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuotaIGI)
            Me.columnTotal = New Global.System.Data.DataColumn("Total", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal)
        End Sub

        Public Function NewResumIGIRow() As ResumIGIRow
            Return CType(Me.NewRow,ResumIGIRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ResumIGIRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ResumIGIRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ResumIGIRowChanged(Me, New ResumIGIRowChangeEvent(CType(e.Row,ResumIGIRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ResumIGIRowChanging(Me, New ResumIGIRowChangeEvent(CType(e.Row,ResumIGIRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ResumIGIRowDeleted(Me, New ResumIGIRowChangeEvent(CType(e.Row,ResumIGIRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ResumIGIRowDeleting(Me, New ResumIGIRowChangeEvent(CType(e.Row,ResumIGIRow), e.Action))
        End Sub

        Public Sub RemoveResumIGIRow(ByVal row As ResumIGIRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class ResumIGICompteDataTable
        Inherits Global.System.Data.TypedTableBase(Of ResumIGICompteRow)

        Private columnagrupacio As Global.System.Data.DataColumn
        Private columncompte As Global.System.Data.DataColumn
        Private columnDescCompte As Global.System.Data.DataColumn
        Private columnBaseTributaria As Global.System.Data.DataColumn
        Private columnIGIValor As Global.System.Data.DataColumn
        Private columnQuotaIGI As Global.System.Data.DataColumn
        Private columnTotal As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ResumIGICompte"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Public ReadOnly Property agrupacioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnagrupacio
            End Get
        End Property

        Public ReadOnly Property compteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncompte
            End Get
        End Property

        Public ReadOnly Property DescCompteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescCompte
            End Get
        End Property

        Public ReadOnly Property BaseTributariaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaseTributaria
            End Get
        End Property

        Public ReadOnly Property IGIValorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIGIValor
            End Get
        End Property

        Public ReadOnly Property QuotaIGIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuotaIGI
            End Get
        End Property

        Public ReadOnly Property TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ResumIGICompteRow
            Get
                Return CType(Me.Rows(index),ResumIGICompteRow)
            End Get
        End Property

        Public Event ResumIGICompteRowChanging As ResumIGICompteRowChangeEventHandler

        Public Event ResumIGICompteRowChanged As ResumIGICompteRowChangeEventHandler

        Public Event ResumIGICompteRowDeleting As ResumIGICompteRowChangeEventHandler

        Public Event ResumIGICompteRowDeleted As ResumIGICompteRowChangeEventHandler

        Public Overloads Sub AddResumIGICompteRow(ByVal row As ResumIGICompteRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ResumIGICompteDataTable = CType(MyBase.Clone,ResumIGICompteDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ResumIGICompteDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnagrupacio = MyBase.Columns("agrupacio")
            Me.columncompte = MyBase.Columns("compte")
            Me.columnDescCompte = MyBase.Columns("DescCompte")
            Me.columnBaseTributaria = MyBase.Columns("BaseTributaria")
            Me.columnIGIValor = MyBase.Columns("IGIValor")
            Me.columnQuotaIGI = MyBase.Columns("QuotaIGI")
            Me.columnTotal = MyBase.Columns("Total")
        End Sub

        Private Sub InitClass()
            Me.columnagrupacio = New Global.System.Data.DataColumn("agrupacio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnagrupacio)
            Me.columncompte = New Global.System.Data.DataColumn("compte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncompte)
            Me.columnDescCompte = New Global.System.Data.DataColumn("DescCompte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescCompte)
            Me.columnBaseTributaria = New Global.System.Data.DataColumn("BaseTributaria", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBaseTributaria)
            Me.columnIGIValor = New Global.System.Data.DataColumn("IGIValor", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIGIValor)
            Me.columnQuotaIGI = New Global.System.Data.DataColumn("QuotaIGI", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuotaIGI)
            Me.columnTotal = New Global.System.Data.DataColumn("Total", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal)
        End Sub

        Public Function NewResumIGICompteRow() As ResumIGICompteRow
            Return CType(Me.NewRow,ResumIGICompteRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ResumIGICompteRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ResumIGICompteRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ResumIGICompteRowChanged(Me, New ResumIGICompteRowChangeEvent(CType(e.Row,ResumIGICompteRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ResumIGICompteRowChanging(Me, New ResumIGICompteRowChangeEvent(CType(e.Row,ResumIGICompteRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ResumIGICompteRowDeleted(Me, New ResumIGICompteRowChangeEvent(CType(e.Row,ResumIGICompteRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ResumIGICompteRowDeleting(Me, New ResumIGICompteRowChangeEvent(CType(e.Row,ResumIGICompteRow), e.Action))
        End Sub

        Public Sub RemoveResumIGICompteRow(ByVal row As ResumIGICompteRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class TotalsResumIGIDataTable
        Inherits Global.System.Data.TypedTableBase(Of TotalsResumIGIRow)

        Private columnTOTALBase As Global.System.Data.DataColumn
        Private columnTOTALQuotaIGI As Global.System.Data.DataColumn
        Private columnTOTALTotal As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "TotalsResumIGI"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Public ReadOnly Property TOTALBaseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOTALBase
            End Get
        End Property

        Public ReadOnly Property TOTALQuotaIGIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOTALQuotaIGI
            End Get
        End Property

        Public ReadOnly Property TOTALTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOTALTotal
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As TotalsResumIGIRow
            Get
                Return CType(Me.Rows(index),TotalsResumIGIRow)
            End Get
        End Property

        Public Event TotalsResumIGIRowChanging As TotalsResumIGIRowChangeEventHandler

        Public Event TotalsResumIGIRowChanged As TotalsResumIGIRowChangeEventHandler

        Public Event TotalsResumIGIRowDeleting As TotalsResumIGIRowChangeEventHandler

        Public Event TotalsResumIGIRowDeleted As TotalsResumIGIRowChangeEventHandler

        Public Overloads Sub AddTotalsResumIGIRow(ByVal row As TotalsResumIGIRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TotalsResumIGIDataTable = CType(MyBase.Clone,TotalsResumIGIDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TotalsResumIGIDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnTOTALBase = MyBase.Columns("TOTALBase")
            Me.columnTOTALQuotaIGI = MyBase.Columns("TOTALQuotaIGI")
            Me.columnTOTALTotal = MyBase.Columns("TOTALTotal")
        End Sub

        Private Sub InitClass()
            Me.columnTOTALBase = New Global.System.Data.DataColumn("TOTALBase", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOTALBase)
            Me.columnTOTALQuotaIGI = New Global.System.Data.DataColumn("TOTALQuotaIGI", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOTALQuotaIGI)
            Me.columnTOTALTotal = New Global.System.Data.DataColumn("TOTALTotal", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOTALTotal)
        End Sub

        Public Function NewTotalsResumIGIRow() As TotalsResumIGIRow
            Return CType(Me.NewRow,TotalsResumIGIRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TotalsResumIGIRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TotalsResumIGIRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent TotalsResumIGIRowChanged(Me, New TotalsResumIGIRowChangeEvent(CType(e.Row,TotalsResumIGIRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent TotalsResumIGIRowChanging(Me, New TotalsResumIGIRowChangeEvent(CType(e.Row,TotalsResumIGIRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent TotalsResumIGIRowDeleted(Me, New TotalsResumIGIRowChangeEvent(CType(e.Row,TotalsResumIGIRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent TotalsResumIGIRowDeleting(Me, New TotalsResumIGIRowChangeEvent(CType(e.Row,TotalsResumIGIRow), e.Action))
        End Sub

        Public Sub RemoveTotalsResumIGIRow(ByVal row As TotalsResumIGIRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class EmpresesDataTable
        Inherits Global.System.Data.TypedTableBase(Of EmpresesRow)

        Private columnCodi_Empresa As Global.System.Data.DataColumn
        Private columnNom_Empresa As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Empreses"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Public ReadOnly Property Codi_EmpresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodi_Empresa
            End Get
        End Property

        Public ReadOnly Property Nom_EmpresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNom_Empresa
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As EmpresesRow
            Get
                Return CType(Me.Rows(index),EmpresesRow)
            End Get
        End Property

        Public Event EmpresesRowChanging As EmpresesRowChangeEventHandler

        Public Event EmpresesRowChanged As EmpresesRowChangeEventHandler

        Public Event EmpresesRowDeleting As EmpresesRowChangeEventHandler

        Public Event EmpresesRowDeleted As EmpresesRowChangeEventHandler

        Public Overloads Sub AddEmpresesRow(ByVal row As EmpresesRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EmpresesDataTable = CType(MyBase.Clone,EmpresesDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EmpresesDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnCodi_Empresa = MyBase.Columns("Codi_Empresa")
            Me.columnNom_Empresa = MyBase.Columns("Nom_Empresa")
        End Sub

        Private Sub InitClass()
            Me.columnCodi_Empresa = New Global.System.Data.DataColumn("Codi_Empresa", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodi_Empresa)
            Me.columnNom_Empresa = New Global.System.Data.DataColumn("Nom_Empresa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNom_Empresa)
        End Sub

        Public Function NewEmpresesRow() As EmpresesRow
            Return CType(Me.NewRow,EmpresesRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EmpresesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EmpresesRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent EmpresesRowChanged(Me, New EmpresesRowChangeEvent(CType(e.Row,EmpresesRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent EmpresesRowChanging(Me, New EmpresesRowChangeEvent(CType(e.Row,EmpresesRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent EmpresesRowDeleted(Me, New EmpresesRowChangeEvent(CType(e.Row,EmpresesRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent EmpresesRowDeleting(Me, New EmpresesRowChangeEvent(CType(e.Row,EmpresesRow), e.Action))
        End Sub

        Public Sub RemoveEmpresesRow(ByVal row As EmpresesRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class BancsDataTable
        Inherits Global.System.Data.TypedTableBase(Of BancsRow)

        Private columnCodiBanc As Global.System.Data.DataColumn
        Private columnNomBanc As Global.System.Data.DataColumn
        Private columnIdEmpresa As Global.System.Data.DataColumn
        Private columnCompte As Global.System.Data.DataColumn
        Private columnComptePlaCompte As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Bancs"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Public ReadOnly Property CodiBancColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodiBanc
            End Get
        End Property

        Public ReadOnly Property NomBancColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomBanc
            End Get
        End Property

        Public ReadOnly Property IdEmpresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdEmpresa
            End Get
        End Property

        Public ReadOnly Property CompteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompte
            End Get
        End Property

        Public ReadOnly Property ComptePlaCompteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComptePlaCompte
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As BancsRow
            Get
                Return CType(Me.Rows(index),BancsRow)
            End Get
        End Property

        Public Event BancsRowChanging As BancsRowChangeEventHandler

        Public Event BancsRowChanged As BancsRowChangeEventHandler

        Public Event BancsRowDeleting As BancsRowChangeEventHandler

        Public Event BancsRowDeleted As BancsRowChangeEventHandler

        Public Overloads Sub AddBancsRow(ByVal row As BancsRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BancsDataTable = CType(MyBase.Clone,BancsDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BancsDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnCodiBanc = MyBase.Columns("CodiBanc")
            Me.columnNomBanc = MyBase.Columns("NomBanc")
            Me.columnIdEmpresa = MyBase.Columns("IdEmpresa")
            Me.columnCompte = MyBase.Columns("Compte")
            Me.columnComptePlaCompte = MyBase.Columns("ComptePlaCompte")
        End Sub

        Private Sub InitClass()
            Me.columnCodiBanc = New Global.System.Data.DataColumn("CodiBanc", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiBanc)
            Me.columnNomBanc = New Global.System.Data.DataColumn("NomBanc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomBanc)
            Me.columnIdEmpresa = New Global.System.Data.DataColumn("IdEmpresa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdEmpresa)
            Me.columnCompte = New Global.System.Data.DataColumn("Compte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompte)
            Me.columnComptePlaCompte = New Global.System.Data.DataColumn("ComptePlaCompte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComptePlaCompte)
        End Sub

        Public Function NewBancsRow() As BancsRow
            Return CType(Me.NewRow,BancsRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BancsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BancsRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent BancsRowChanged(Me, New BancsRowChangeEvent(CType(e.Row,BancsRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent BancsRowChanging(Me, New BancsRowChangeEvent(CType(e.Row,BancsRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent BancsRowDeleted(Me, New BancsRowChangeEvent(CType(e.Row,BancsRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent BancsRowDeleting(Me, New BancsRowChangeEvent(CType(e.Row,BancsRow), e.Action))
        End Sub

        Public Sub RemoveBancsRow(ByVal row As BancsRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    Partial Public Class MajorTempDataTable
        Inherits Global.System.Data.TypedTableBase(Of MajorTempRow)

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

        Public ReadOnly Property CompteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompte
            End Get
        End Property

        Public ReadOnly Property DatesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDates
            End Get
        End Property

        Public ReadOnly Property DescCompteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescCompte
            End Get
        End Property

        Public ReadOnly Property TotalMesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalMes
            End Get
        End Property

        Public Event MajorTempRowChanging As MajorTempRowChangeEventHandler

        Public Event MajorTempRowChanged As MajorTempRowChangeEventHandler

        Public Event MajorTempRowDeleting As MajorTempRowChangeEventHandler

        Public Event MajorTempRowDeleted As MajorTempRowChangeEventHandler

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MajorTempDataTable = CType(MyBase.Clone,MajorTempDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MajorTempDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnCompte = MyBase.Columns("Compte")
            Me.columnDates = MyBase.Columns("Dates")
            Me.columnDescCompte = MyBase.Columns("DescCompte")
            Me.columnTotalMes = MyBase.Columns("TotalMes")
        End Sub

        Private Sub InitClass()
            Me.columnCompte = New Global.System.Data.DataColumn("Compte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompte)
            Me.columnDates = New Global.System.Data.DataColumn("Dates", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDates)
            Me.columnDescCompte = New Global.System.Data.DataColumn("DescCompte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescCompte)
            Me.columnTotalMes = New Global.System.Data.DataColumn("TotalMes", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalMes)
        End Sub

        Public Function NewMajorTempRow() As MajorTempRow
            Return CType(Me.NewRow,MajorTempRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MajorTempRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MajorTempRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent MajorTempRowChanged(Me, New MajorTempRowChangeEvent(CType(e.Row,MajorTempRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent MajorTempRowChanging(Me, New MajorTempRowChangeEvent(CType(e.Row,MajorTempRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent MajorTempRowDeleted(Me, New MajorTempRowChangeEvent(CType(e.Row,MajorTempRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent MajorTempRowDeleting(Me, New MajorTempRowChangeEvent(CType(e.Row,MajorTempRow), e.Action))
        End Sub

        Public Sub RemoveMajorTempRow(ByVal row As MajorTempRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    Partial Public Class ConfiguracioDataTable
        Inherits Global.System.Data.TypedTableBase(Of ConfiguracioRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "Configuracio"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property

        Public ReadOnly Property MultimonedaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMultimoneda
            End Get
        End Property

        Public ReadOnly Property EstatOperacioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEstatOperacio
            End Get
        End Property

    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DivisesRow
        Inherits Global.System.Data.DataRow

        Private tableDivises As DivisesDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDivises = CType(Me.Table,DivisesDataTable)
        End Sub

        Public Property id() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDivises.idColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'id' de la tabla 'Divises' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDivises.idColumn) = value
            End Set
        End Property

        Public Property Simbol() As String
            Get
                Try 
                    Return CType(Me(Me.tableDivises.SimbolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Simbol' de la tabla 'Divises' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDivises.SimbolColumn) = value
            End Set
        End Property

        Public Property NomMoneda() As String
            Get
                Try 
                    Return CType(Me(Me.tableDivises.NomMonedaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NomMoneda' de la tabla 'Divises' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDivises.NomMonedaColumn) = value
            End Set
        End Property

        Public Property Valor() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDivises.ValorColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Valor' de la tabla 'Divises' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDivises.ValorColumn) = value
            End Set
        End Property

        Public Property DataActuaVal() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDivises.DataActuaValColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DataActuaVal' de la tabla 'Divises' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDivises.DataActuaValColumn) = value
            End Set
        End Property

        Public Property GeneraDivisa() As String
            Get
                Try 
                    Return CType(Me(Me.tableDivises.GeneraDivisaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'GeneraDivisa' de la tabla 'Divises' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDivises.GeneraDivisaColumn) = value
            End Set
        End Property

        Public Property IdEmpresa() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDivises.IdEmpresaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IdEmpresa' de la tabla 'Divises' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDivises.IdEmpresaColumn) = value
            End Set
        End Property

        Public Property NomExercici() As String
            Get
                Try 
                    Return CType(Me(Me.tableDivises.NomExerciciColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NomExercici' de la tabla 'Divises' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDivises.NomExerciciColumn) = value
            End Set
        End Property

    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class PlaCompteRow
        Inherits Global.System.Data.DataRow

        Private tablePlaCompte As PlaCompteDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePlaCompte = CType(Me.Table,PlaCompteDataTable)
        End Sub

        Public Property Compte() As Long
            Get
                Try 
                    Return CType(Me(Me.tablePlaCompte.CompteColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Compte' de la tabla 'PlaCompte' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlaCompte.CompteColumn) = value
            End Set
        End Property

        Public Property Designacio() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlaCompte.DesignacioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Designacio' de la tabla 'PlaCompte' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlaCompte.DesignacioColumn) = value
            End Set
        End Property

        Public Property CompteSuperior() As Long
            Get
                Try 
                    Return CType(Me(Me.tablePlaCompte.CompteSuperiorColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CompteSuperior' de la tabla 'PlaCompte' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlaCompte.CompteSuperiorColumn) = value
            End Set
        End Property

        Public Property Multi() As Short
            Get
                Try 
                    Return CType(Me(Me.tablePlaCompte.MultiColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Multi' de la tabla 'PlaCompte' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlaCompte.MultiColumn) = value
            End Set
        End Property

        Public Property Actiu() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlaCompte.ActiuColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Actiu' de la tabla 'PlaCompte' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlaCompte.ActiuColumn) = value
            End Set
        End Property

        Public Property Adreca() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlaCompte.AdrecaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Adreca' de la tabla 'PlaCompte' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlaCompte.AdrecaColumn) = value
            End Set
        End Property

        Public Property Poblacio() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlaCompte.PoblacioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Poblacio' de la tabla 'PlaCompte' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlaCompte.PoblacioColumn) = value
            End Set
        End Property

        Public Property Banc() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlaCompte.BancColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Banc' de la tabla 'PlaCompte' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlaCompte.BancColumn) = value
            End Set
        End Property

        Public Property IdEmpresa() As Long
            Get
                Try 
                    Return CType(Me(Me.tablePlaCompte.IdEmpresaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IdEmpresa' de la tabla 'PlaCompte' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlaCompte.IdEmpresaColumn) = value
            End Set
        End Property

        Public Property CompteBanc() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlaCompte.CompteBancColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CompteBanc' de la tabla 'PlaCompte' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlaCompte.CompteBancColumn) = value
            End Set
        End Property

        Public Property NomExercici() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlaCompte.NomExerciciColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NomExercici' de la tabla 'PlaCompte' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlaCompte.NomExerciciColumn) = value
            End Set
        End Property

        Public Property Id() As Long
            Get
                Try 
                    Return CType(Me(Me.tablePlaCompte.IdColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Id' de la tabla 'PlaCompte' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlaCompte.IdColumn) = value
            End Set
        End Property

        Public Property FormaPagament() As Long
            Get
                Try 
                    Return CType(Me(Me.tablePlaCompte.FormaPagamentColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'FormaPagament' de la tabla 'PlaCompte' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlaCompte.FormaPagamentColumn) = value
            End Set
        End Property

    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MajorTempRow
        Inherits Global.System.Data.DataRow

        Private tableMajorTemp As MajorTempDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMajorTemp = CType(Me.Table,MajorTempDataTable)
        End Sub

        Public Property Compte() As String
            Get
                Try 
                    Return CType(Me(Me.tableMajorTemp.CompteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Compte' de la tabla 'MajorTemp' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMajorTemp.CompteColumn) = value
            End Set
        End Property

        Public Property Dates() As String
            Get
                Try 
                    Return CType(Me(Me.tableMajorTemp.DatesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Dates' de la tabla 'MajorTemp' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMajorTemp.DatesColumn) = value
            End Set
        End Property

        Public Property DescCompte() As String
            Get
                Try 
                    Return CType(Me(Me.tableMajorTemp.DescCompteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DescCompte' de la tabla 'MajorTemp' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMajorTemp.DescCompteColumn) = value
            End Set
        End Property

        Public Property TotalMes() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMajorTemp.TotalMesColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TotalMes' de la tabla 'MajorTemp' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMajorTemp.TotalMesColumn) = value
            End Set
        End Property

    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ResumPunteigBancRow
        Inherits Global.System.Data.DataRow

        Private tableResumPunteigBanc As ResumPunteigBancDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableResumPunteigBanc = CType(Me.Table,ResumPunteigBancDataTable)
        End Sub

        Public Property Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableResumPunteigBanc.IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Id' de la tabla 'ResumPunteigBanc' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumPunteigBanc.IdColumn) = value
            End Set
        End Property

        Public Property Sel() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableResumPunteigBanc.SelColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Sel' de la tabla 'ResumPunteigBanc' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumPunteigBanc.SelColumn) = value
            End Set
        End Property

        Public Property ComptePont() As String
            Get
                Try 
                    Return CType(Me(Me.tableResumPunteigBanc.ComptePontColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ComptePont' de la tabla 'ResumPunteigBanc' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumPunteigBanc.ComptePontColumn) = value
            End Set
        End Property

        Public Property Ajuda() As String
            Get
                Try 
                    Return CType(Me(Me.tableResumPunteigBanc.AjudaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Ajuda' de la tabla 'ResumPunteigBanc' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumPunteigBanc.AjudaColumn) = value
            End Set
        End Property

        Public Property Linia() As Long
            Get
                Try 
                    Return CType(Me(Me.tableResumPunteigBanc.LiniaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Linia' de la tabla 'ResumPunteigBanc' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumPunteigBanc.LiniaColumn) = value
            End Set
        End Property

        Public Property Data() As Date
            Get
                Try 
                    Return CType(Me(Me.tableResumPunteigBanc.DataColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Data' de la tabla 'ResumPunteigBanc' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumPunteigBanc.DataColumn) = value
            End Set
        End Property

        Public Property Concepte() As String
            Get
                Try 
                    Return CType(Me(Me.tableResumPunteigBanc.ConcepteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Concepte' de la tabla 'ResumPunteigBanc' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumPunteigBanc.ConcepteColumn) = value
            End Set
        End Property

        Public Property Debit() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumPunteigBanc.DebitColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Debit' de la tabla 'ResumPunteigBanc' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumPunteigBanc.DebitColumn) = value
            End Set
        End Property

        Public Property Credit() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumPunteigBanc.CreditColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Credit' de la tabla 'ResumPunteigBanc' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumPunteigBanc.CreditColumn) = value
            End Set
        End Property

        Public Property Origen() As String
            Get
                Try 
                    Return CType(Me(Me.tableResumPunteigBanc.OrigenColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Origen' de la tabla 'ResumPunteigBanc' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumPunteigBanc.OrigenColumn) = value
            End Set
        End Property

    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ComptesConcilRow
        Inherits Global.System.Data.DataRow

        Private tableComptesConcil As ComptesConcilDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableComptesConcil = CType(Me.Table,ComptesConcilDataTable)
        End Sub

        Public Property Compte() As String
            Get
                Try 
                    Return CType(Me(Me.tableComptesConcil.CompteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Compte' de la tabla 'ComptesConcil' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComptesConcil.CompteColumn) = value
            End Set
        End Property

    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ResumIGIRow
        Inherits Global.System.Data.DataRow

        Private tableResumIGI As ResumIGIDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableResumIGI = CType(Me.Table,ResumIGIDataTable)
        End Sub

        Public Property IGIValor() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumIGI.IGIValorColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IGIValor' de la tabla 'ResumIGI' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumIGI.IGIValorColumn) = value
            End Set
        End Property

        Public Property BaseTributaria() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumIGI.BaseTributariaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'BaseTributaria' de la tabla 'ResumIGI' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumIGI.BaseTributariaColumn) = value
            End Set
        End Property

        Public Property QuotaIGI() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumIGI.QuotaIGIColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'QuotaIGI' de la tabla 'ResumIGI' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumIGI.QuotaIGIColumn) = value
            End Set
        End Property

        Public Property Total() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumIGI.TotalColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Total' de la tabla 'ResumIGI' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumIGI.TotalColumn) = value
            End Set
        End Property

    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ResumIGICompteRow
        Inherits Global.System.Data.DataRow

        Private tableResumIGICompte As ResumIGICompteDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableResumIGICompte = CType(Me.Table,ResumIGICompteDataTable)
        End Sub

        Public Property agrupacio() As String
            Get
                Try 
                    Return CType(Me(Me.tableResumIGICompte.agrupacioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'agrupacio' de la tabla 'ResumIGICompte' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumIGICompte.agrupacioColumn) = value
            End Set
        End Property

        Public Property compte() As String
            Get
                Try 
                    Return CType(Me(Me.tableResumIGICompte.compteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'compte' de la tabla 'ResumIGICompte' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumIGICompte.compteColumn) = value
            End Set
        End Property

        Public Property DescCompte() As String
            Get
                Try 
                    Return CType(Me(Me.tableResumIGICompte.DescCompteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DescCompte' de la tabla 'ResumIGICompte' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumIGICompte.DescCompteColumn) = value
            End Set
        End Property

        Public Property BaseTributaria() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumIGICompte.BaseTributariaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'BaseTributaria' de la tabla 'ResumIGICompte' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumIGICompte.BaseTributariaColumn) = value
            End Set
        End Property

        Public Property IGIValor() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumIGICompte.IGIValorColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IGIValor' de la tabla 'ResumIGICompte' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumIGICompte.IGIValorColumn) = value
            End Set
        End Property

        Public Property QuotaIGI() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumIGICompte.QuotaIGIColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'QuotaIGI' de la tabla 'ResumIGICompte' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumIGICompte.QuotaIGIColumn) = value
            End Set
        End Property

        Public Property Total() As Double
            Get
                Try 
                    Return CType(Me(Me.tableResumIGICompte.TotalColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Total' de la tabla 'ResumIGICompte' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumIGICompte.TotalColumn) = value
            End Set
        End Property

    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TotalsResumIGIRow
        Inherits Global.System.Data.DataRow

        Private tableTotalsResumIGI As TotalsResumIGIDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTotalsResumIGI = CType(Me.Table,TotalsResumIGIDataTable)
        End Sub

        Public Property TOTALBase() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTotalsResumIGI.TOTALBaseColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TOTALBase' de la tabla 'TotalsResumIGI' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotalsResumIGI.TOTALBaseColumn) = value
            End Set
        End Property

        Public Property TOTALQuotaIGI() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTotalsResumIGI.TOTALQuotaIGIColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TOTALQuotaIGI' de la tabla 'TotalsResumIGI' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotalsResumIGI.TOTALQuotaIGIColumn) = value
            End Set
        End Property

        Public Property TOTALTotal() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTotalsResumIGI.TOTALTotalColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TOTALTotal' de la tabla 'TotalsResumIGI' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotalsResumIGI.TOTALTotalColumn) = value
            End Set
        End Property

    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class EmpresesRow
        Inherits Global.System.Data.DataRow

        Private tableEmpreses As EmpresesDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEmpreses = CType(Me.Table,EmpresesDataTable)
        End Sub

        Public Property Codi_Empresa() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEmpreses.Codi_EmpresaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Codi_Empresa' de la tabla 'Empreses' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmpreses.Codi_EmpresaColumn) = value
            End Set
        End Property

        Public Property Nom_Empresa() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmpreses.Nom_EmpresaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Nom_Empresa' de la tabla 'Empreses' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmpreses.Nom_EmpresaColumn) = value
            End Set
        End Property

    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class BancsRow
        Inherits Global.System.Data.DataRow

        Private tableBancs As BancsDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBancs = CType(Me.Table,BancsDataTable)
        End Sub

        Public Property CodiBanc() As Long
            Get
                Try 
                    Return CType(Me(Me.tableBancs.CodiBancColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CodiBanc' de la tabla 'Bancs' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBancs.CodiBancColumn) = value
            End Set
        End Property

        Public Property NomBanc() As String
            Get
                Try 
                    Return CType(Me(Me.tableBancs.NomBancColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NomBanc' de la tabla 'Bancs' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBancs.NomBancColumn) = value
            End Set
        End Property

        Public Property IdEmpresa() As Long
            Get
                Try 
                    Return CType(Me(Me.tableBancs.IdEmpresaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IdEmpresa' de la tabla 'Bancs' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBancs.IdEmpresaColumn) = value
            End Set
        End Property

        Public Property Compte() As String
            Get
                Try 
                    Return CType(Me(Me.tableBancs.CompteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Compte' de la tabla 'Bancs' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBancs.CompteColumn) = value
            End Set
        End Property

        Public Property ComptePlaCompte() As String
            Get
                Try 
                    Return CType(Me(Me.tableBancs.ComptePlaCompteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ComptePlaCompte' de la tabla 'Bancs' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBancs.ComptePlaCompteColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class ConceptesRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableConceptes = CType(Me.Table,ConceptesDataTable)
        End Sub

    End Class

    Partial Public Class CompteMajorRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCompteMajor = CType(Me.Table,CompteMajorDataTable)
        End Sub

    End Class

    Partial Public Class CentreCostRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCentreCost = CType(Me.Table,CentreCostDataTable)
        End Sub

    End Class

    Partial Public Class ImpostRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableImpost = CType(Me.Table,ImpostDataTable)
        End Sub

    End Class

    Partial Public Class TotalCompteSaldoMesRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTotalCompteSaldoMes = CType(Me.Table,TotalCompteSaldoMesDataTable)
        End Sub

        Public Property TDebit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTotalCompteSaldoMes.TDebitColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TDebit' de la tabla 'TotalCompteSaldoMes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotalCompteSaldoMes.TDebitColumn) = value
            End Set
        End Property

        Public Property TCredit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTotalCompteSaldoMes.TCreditColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TCredit' de la tabla 'TotalCompteSaldoMes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotalCompteSaldoMes.TCreditColumn) = value
            End Set
        End Property

        Public Property Mes() As String
            Get
                Try 
                    Return CType(Me(Me.tableTotalCompteSaldoMes.MesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Mes' de la tabla 'TotalCompteSaldoMes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotalCompteSaldoMes.MesColumn) = value
            End Set
        End Property

        Public Property Moneda() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTotalCompteSaldoMes.MonedaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Moneda' de la tabla 'TotalCompteSaldoMes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotalCompteSaldoMes.MonedaColumn) = value
            End Set
        End Property

        Public Property IdEmpresa() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTotalCompteSaldoMes.IdEmpresaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IdEmpresa' de la tabla 'TotalCompteSaldoMes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotalCompteSaldoMes.IdEmpresaColumn) = value
            End Set
        End Property

        Public Property Compte() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTotalCompteSaldoMes.CompteColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Compte' de la tabla 'TotalCompteSaldoMes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotalCompteSaldoMes.CompteColumn) = value
            End Set
        End Property

        Public Property CanviDivisa() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTotalCompteSaldoMes.CanviDivisaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CanviDivisa' de la tabla 'TotalCompteSaldoMes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTotalCompteSaldoMes.CanviDivisaColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class PunteigBancXmlRow
        Inherits Global.System.Data.DataRow

        Public Property Concepte() As String
            Get
                Try 
                    Return CType(Me(Me.tablePunteigBancXml.ConcepteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Concepte' de la tabla 'PunteigBancXml' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePunteigBancXml.ConcepteColumn) = value
            End Set
        End Property

        Public Property Verificat() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePunteigBancXml.VerificatColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Verificat' de la tabla 'PunteigBancXml' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePunteigBancXml.VerificatColumn) = value
            End Set
        End Property

        Public Property DataIni() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePunteigBancXml.DataIniColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DataIni' de la tabla 'PunteigBancXml' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePunteigBancXml.DataIniColumn) = value
            End Set
        End Property

        Public Property DataFi() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePunteigBancXml.DataFiColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DataFi' de la tabla 'PunteigBancXml' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePunteigBancXml.DataFiColumn) = value
            End Set
        End Property

    End Class

    Public Delegate Sub DivisesRowChangeEventHandler(ByVal sender As Object, ByVal e As DivisesRowChangeEvent)

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class DivisesRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DivisesRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DivisesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DivisesRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Delegate Sub PlaCompteRowChangeEventHandler(ByVal sender As Object, ByVal e As PlaCompteRowChangeEvent)

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class PlaCompteRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As PlaCompteRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As PlaCompteRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As PlaCompteRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Delegate Sub ConceptesRowChangeEventHandler(ByVal sender As Object, ByVal e As ConceptesRowChangeEvent)

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ConceptesRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ConceptesRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ConceptesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ConceptesRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Delegate Sub DiarisRowChangeEventHandler(ByVal sender As Object, ByVal e As DiarisRowChangeEvent)

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class DiarisRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As DiarisRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DiarisRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DiarisRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Delegate Sub MajorRowChangeEventHandler(ByVal sender As Object, ByVal e As MajorRowChangeEvent)

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class MajorRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As MajorRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As MajorRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As MajorRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Delegate Sub MajorTempRowChangeEventHandler(ByVal sender As Object, ByVal e As MajorTempRowChangeEvent)

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class MajorTempRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As MajorTempRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As MajorTempRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As MajorTempRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Delegate Sub CompteMajorRowChangeEventHandler(ByVal sender As Object, ByVal e As CompteMajorRowChangeEvent)

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class CompteMajorRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As CompteMajorRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As CompteMajorRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As CompteMajorRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Delegate Sub PunteigBancXmlRowChangeEventHandler(ByVal sender As Object, ByVal e As PunteigBancXmlRowChangeEvent)

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class PunteigBancXmlRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As PunteigBancXmlRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As PunteigBancXmlRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As PunteigBancXmlRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Delegate Sub ResumPunteigBancRowChangeEventHandler(ByVal sender As Object, ByVal e As ResumPunteigBancRowChangeEvent)

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ResumPunteigBancRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ResumPunteigBancRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ResumPunteigBancRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ResumPunteigBancRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Delegate Sub TotalCompteSaldoMesRowChangeEventHandler(ByVal sender As Object, ByVal e As TotalCompteSaldoMesRowChangeEvent)

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class TotalCompteSaldoMesRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As TotalCompteSaldoMesRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As TotalCompteSaldoMesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As TotalCompteSaldoMesRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Delegate Sub TotalCompteSaldoRowChangeEventHandler(ByVal sender As Object, ByVal e As TotalCompteSaldoRowChangeEvent)

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class TotalCompteSaldoRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As TotalCompteSaldoRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As TotalCompteSaldoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As TotalCompteSaldoRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Delegate Sub MajorOperacio0RowChangeEventHandler(ByVal sender As Object, ByVal e As MajorOperacio0RowChangeEvent)

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class MajorOperacio0RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As MajorOperacio0Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As MajorOperacio0Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As MajorOperacio0Row
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Delegate Sub ConfiguracioRowChangeEventHandler(ByVal sender As Object, ByVal e As ConfiguracioRowChangeEvent)

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ConfiguracioRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ConfiguracioRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ConfiguracioRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ConfiguracioRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Delegate Sub CentreCostRowChangeEventHandler(ByVal sender As Object, ByVal e As CentreCostRowChangeEvent)

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class CentreCostRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As CentreCostRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As CentreCostRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As CentreCostRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Delegate Sub MonedaRowChangeEventHandler(ByVal sender As Object, ByVal e As MonedaRowChangeEvent)

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class MonedaRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As MonedaRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As MonedaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As MonedaRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Delegate Sub MajorAuxRowChangeEventHandler(ByVal sender As Object, ByVal e As MajorAuxRowChangeEvent)

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class MajorAuxRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As MajorAuxRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As MajorAuxRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As MajorAuxRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Delegate Sub ImpostRowChangeEventHandler(ByVal sender As Object, ByVal e As ImpostRowChangeEvent)

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ImpostRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ImpostRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ImpostRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ImpostRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Delegate Sub ExerciciAntRowChangeEventHandler(ByVal sender As Object, ByVal e As ExerciciAntRowChangeEvent)

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ExerciciAntRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ExerciciAntRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ExerciciAntRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ExerciciAntRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Delegate Sub MajorConcilRowChangeEventHandler(ByVal sender As Object, ByVal e As MajorConcilRowChangeEvent)

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class MajorConcilRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As MajorConcilRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As MajorConcilRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As MajorConcilRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Delegate Sub ComptesConcilRowChangeEventHandler(ByVal sender As Object, ByVal e As ComptesConcilRowChangeEvent)

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ComptesConcilRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ComptesConcilRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ComptesConcilRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ComptesConcilRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Delegate Sub ResumIGIRowChangeEventHandler(ByVal sender As Object, ByVal e As ResumIGIRowChangeEvent)

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ResumIGIRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ResumIGIRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ResumIGIRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ResumIGIRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Delegate Sub ResumIGICompteRowChangeEventHandler(ByVal sender As Object, ByVal e As ResumIGICompteRowChangeEvent)

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class ResumIGICompteRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ResumIGICompteRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ResumIGICompteRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ResumIGICompteRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Delegate Sub TotalsResumIGIRowChangeEventHandler(ByVal sender As Object, ByVal e As TotalsResumIGIRowChangeEvent)

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class TotalsResumIGIRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As TotalsResumIGIRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As TotalsResumIGIRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As TotalsResumIGIRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Delegate Sub EmpresesRowChangeEventHandler(ByVal sender As Object, ByVal e As EmpresesRowChangeEvent)

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class EmpresesRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As EmpresesRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As EmpresesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As EmpresesRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Delegate Sub BancsRowChangeEventHandler(ByVal sender As Object, ByVal e As BancsRowChangeEvent)

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class BancsRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As BancsRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As BancsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As BancsRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

End Class
