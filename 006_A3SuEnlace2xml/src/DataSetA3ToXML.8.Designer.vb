Option Strict Off
Option Explicit On

Partial Public Class DataSetA3ToXML
    Inherits Global.System.Data.DataSet

    Public Delegate Sub LlibreMajorRowChangeEventHandler(ByVal sender As Object, ByVal e As LlibreMajorRowChangeEvent)

    Public Delegate Sub PlaCompteRowChangeEventHandler(ByVal sender As Object, ByVal e As PlaCompteRowChangeEvent)

    Public Delegate Sub VencimentRowChangeEventHandler(ByVal sender As Object, ByVal e As VencimentRowChangeEvent)

    Partial Public Class PlaCompteRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePlaCompte = CType(Me.Table, PlaCompteDataTable)
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class LlibreMajorRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As LlibreMajorRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As LlibreMajorRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As LlibreMajorRow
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

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class PlaCompteRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As PlaCompteRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As PlaCompteRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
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

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class VencimentRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As VencimentRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As VencimentRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As VencimentRow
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
