''' <summary>
''' DataSet auxiliar per a consultes d'un sol valor: els formularis omplen Aux1 (columna Valor, o la
''' que retorni la consulta) i Usuaris (columna Usuari) amb un MySqlDataAdapter. Les columnes les
''' crea el Fill amb el tipus de la consulta.
''' </summary>
Public Class DsAux
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "DsAux"
        Me.Tables.Add("Aux1")
        Me.Tables.Add("Usuaris")
    End Sub

    Public ReadOnly Property Aux1() As DataTable
        Get
            Return Me.Tables("Aux1")
        End Get
    End Property

    Public ReadOnly Property Usuaris() As DataTable
        Get
            Return Me.Tables("Usuaris")
        End Get
    End Property
End Class
