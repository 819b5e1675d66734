Option Strict Off
Option Explicit On

''' <summary>
''' The rows and row-change events of DsGeneral that the generated pieces name and do not hold.
''' </summary>
Partial Public Class DsGeneral
    Inherits Global.System.Data.DataSet

    Partial Public Class ConceptesRow
        Inherits Global.System.Data.DataRow

        Private tableConceptes As ConceptesDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableConceptes = CType(Me.Table, ConceptesDataTable)
        End Sub

        Public Property Concepte() As String
            Get
                Return CType(Me(Me.tableConceptes.ConcepteColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableConceptes.ConcepteColumn) = value
            End Set
        End Property
    End Class

    Partial Public Class BancsRow
        Inherits Global.System.Data.DataRow

        Private tableBancs As BancsDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBancs = CType(Me.Table, BancsDataTable)
        End Sub
    End Class

    Partial Public Class ConfiguracioRow
        Inherits Global.System.Data.DataRow

        Private tableConfiguracio As ConfiguracioDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableConfiguracio = CType(Me.Table, ConfiguracioDataTable)
        End Sub
    End Class

    Partial Public Class AuxRow
        Inherits Global.System.Data.DataRow

        Private tableAux As AuxDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAux = CType(Me.Table, AuxDataTable)
        End Sub
    End Class

    Partial Public Class PlaCompteRow
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePlaCompte = CType(Me.Table, PlaCompteDataTable)
        End Sub

        Public Property Compte() As Long
            Get
                Return CType(Me(Me.tablePlaCompte.CompteColumn), Long)
            End Get
            Set(ByVal value As Long)
                Me(Me.tablePlaCompte.CompteColumn) = value
            End Set
        End Property
    End Class

    Partial Public Class DivisesRow
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDivises = CType(Me.Table, DivisesDataTable)
        End Sub
    End Class

    Partial Public Class EmpresesRowChangeEvent
        Public Sub New(ByVal row As EmpresesRow, ByVal action As Global.System.Data.DataRowAction)
            Me.eventRow = row
            Me.eventAction = action
        End Sub
    End Class

    Public Class VencimentsRowChangeEvent
        Inherits Global.System.EventArgs

        Public ReadOnly Row As VencimentsRow
        Public ReadOnly Action As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As VencimentsRow, ByVal action As Global.System.Data.DataRowAction)
            Me.Row = row
            Me.Action = action
        End Sub
    End Class

    Public Class PlaCompteRowChangeEvent
        Inherits Global.System.EventArgs

        Public ReadOnly Row As PlaCompteRow
        Public ReadOnly Action As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As PlaCompteRow, ByVal action As Global.System.Data.DataRowAction)
            Me.Row = row
            Me.Action = action
        End Sub
    End Class

    Public Class MajorRowChangeEvent
        Inherits Global.System.EventArgs

        Public ReadOnly Row As MajorRow
        Public ReadOnly Action As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As MajorRow, ByVal action As Global.System.Data.DataRowAction)
            Me.Row = row
            Me.Action = action
        End Sub
    End Class

    Public Class ExercicisRowChangeEvent
        Inherits Global.System.EventArgs

        Public ReadOnly Row As ExercicisRow
        Public ReadOnly Action As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ExercicisRow, ByVal action As Global.System.Data.DataRowAction)
            Me.Row = row
            Me.Action = action
        End Sub
    End Class

    Public Class DivisesRowChangeEvent
        Inherits Global.System.EventArgs

        Public ReadOnly Row As DivisesRow
        Public ReadOnly Action As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DivisesRow, ByVal action As Global.System.Data.DataRowAction)
            Me.Row = row
            Me.Action = action
        End Sub
    End Class

    Public Class ConfiguracioRowChangeEvent
        Inherits Global.System.EventArgs

        Public ReadOnly Row As ConfiguracioRow
        Public ReadOnly Action As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ConfiguracioRow, ByVal action As Global.System.Data.DataRowAction)
            Me.Row = row
            Me.Action = action
        End Sub
    End Class

    Public Class ConceptesRowChangeEvent
        Inherits Global.System.EventArgs

        Public ReadOnly Row As ConceptesRow
        Public ReadOnly Action As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ConceptesRow, ByVal action As Global.System.Data.DataRowAction)
            Me.Row = row
            Me.Action = action
        End Sub
    End Class

    Public Class BancsRowChangeEvent
        Inherits Global.System.EventArgs

        Public ReadOnly Row As BancsRow
        Public ReadOnly Action As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As BancsRow, ByVal action As Global.System.Data.DataRowAction)
            Me.Row = row
            Me.Action = action
        End Sub
    End Class

End Class
