Option Strict Off
Option Explicit On

' The rest of DsMajorSp: the data set's tables Llibre, Exercicis, LlibreOpePreDalvanix and
' Configuracio, the table classes the row classes of the other pieces read their columns from,
' and the row constructors.
<Global.System.ComponentModel.DesignerCategory("code"), Serializable()> _
Partial Public Class DsMajorSp
    Inherits Global.System.Data.DataSet

    Public ReadOnly Property Llibre As New LlibreDataTable()
    Public ReadOnly Property Exercicis As New ExercicisDataTable()
    Public ReadOnly Property LlibreOpePreDalvanix As New LlibreOpePreDalvanixDataTable()
    Public ReadOnly Property Configuracio As New ConfiguracioDataTable()

    Public Sub New()
        DataSetName = "DsMajorSp"
        Tables.AddRange(New DataTable() {Llibre, Exercicis, LlibreOpePreDalvanix, Configuracio})
    End Sub

    Partial Public Class LlibreDataTable
        Inherits TaulaTipada(Of LlibreRow)
        Friend OperacioColumn, ApuntColumn, DatesColumn, MonedaColumn, CanviColumn, CompteColumn, ClauColumn, DebitColumn, VencimentColumn, EstatOperacioColumn, _
               UsuariColumn, CreditColumn, NomExerciciColumn, CentreCostColumn, idColumn, ConcepteColumn, ConciliatColumn As DataColumn
        Public Sub New()
            MyBase.New("Llibre", DsMajor.ColumnesMajor & ",Saldo")
        End Sub
    End Class

    Partial Public Class ExercicisDataTable
        Inherits TaulaTipada(Of ExercicisRow)
        Friend DataIniciColumn, DataFinalColumn, EstatExerciciColumn, TipusColumn As DataColumn
        Public Sub New()
            MyBase.New("Exercicis", "NomExercici,IdEmpresa:Int32,DataInici:DateTime,DataFinal:DateTime,EstatExercici,Tipus")
        End Sub
    End Class

    Partial Public Class LlibreOpePreDalvanixDataTable
        Inherits TaulaTipada(Of LlibreOpePreDalvanixRow)
        Friend OperacioColumn, ApuntColumn, DatesColumn, DataMaxColumn, MonedaColumn, CanviColumn, CompteColumn, ClauColumn, DebitColumn, VencimentColumn, _
               EstatOperacioColumn, UsuariColumn, CreditColumn, NomExerciciColumn, CentreCostColumn, idColumn, ConcepteColumn, ConciliatColumn, _
               DescCompteColumn, ImportColumn, IdEmpresaColumn, IGIValorColumn, BaseImponibleColumn As DataColumn
        Public Sub New()
            MyBase.New("LlibreOpePreDalvanix", DsMajor.ColumnesOpePredefi)
        End Sub
    End Class

    Partial Public Class ExercicisRow
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableExercicis = CType(Me.Table, ExercicisDataTable)
        End Sub
    End Class

    Partial Public Class ConfiguracioRow
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableConfiguracio = CType(Me.Table, ConfiguracioDataTable)
        End Sub
    End Class

    Partial Public Class ConfiguracioDataTable
        Private columnid, columnMultimoneda, columnEstatOperacio, columnConcepteLliure, columnColorFonsForm, columnPeuLlistats, columnCentreCost, _
                columnIniExercici, columnFiExercici, columnUsuari, columnIdEmpresa, columnImpressionsEspecials, columnCCostDefecte, columnRutaAplGest, _
                columnMarcConcil, columnConservApuntNMarc, columnComptesResultat, columnCompteGuany, columnRutaImatge, columnCompteICompres, _
                columnCompteIVendes, columnIdAplExt, columnColorTramejatRpt, columnGrupComptes, columnRutaImpExp, columnConfigTELDAREN, columnBloquejarApunts0 As DataColumn
        Friend ColorFonsFormColumn, PeuLlistatsColumn, CentreCostColumn, IniExerciciColumn, FiExerciciColumn, UsuariColumn, IdEmpresaColumn, _
               ImpressionsEspecialsColumn, CCostDefecteColumn, RutaAplGestColumn, MarcConcilColumn, ConservApuntNMarcColumn, ComptesResultatColumn, _
               CompteGuanyColumn, RutaImatgeColumn, CompteICompresColumn, CompteIVendesColumn, IdAplExtColumn, ColorTramejatRptColumn, GrupComptesColumn, _
               RutaImpExpColumn, ConfigTELDARENColumn, BloquejarApunts0Column, EstatOperacioColumn, ConcepteLliureColumn As DataColumn

        Public Event ConfiguracioRowChanging As ConfiguracioRowChangeEventHandler
        Public Event ConfiguracioRowChanged As ConfiguracioRowChangeEventHandler
        Public Event ConfiguracioRowDeleting As ConfiguracioRowChangeEventHandler
        Public Event ConfiguracioRowDeleted As ConfiguracioRowChangeEventHandler

        Public Sub New()
            TableName = "Configuracio"
            InitClass()
            TaulaTipada(Of DataRow).LligaColumnes(Me)
            AddHandler ColumnChanging, AddressOf ConfiguracioDataTable_ColumnChanging
        End Sub
    End Class

    Public Delegate Sub ConfiguracioRowChangeEventHandler(ByVal sender As Object, ByVal e As ConfiguracioRowChangeEvent)

    Public Class ConfiguracioRowChangeEvent
        Inherits Global.System.EventArgs
        Public ReadOnly Property Row As ConfiguracioRow
        Public ReadOnly Property Action As Global.System.Data.DataRowAction
        Public Sub New(ByVal row As ConfiguracioRow, ByVal action As Global.System.Data.DataRowAction)
            Me.Row = row
            Me.Action = action
        End Sub
    End Class
End Class
