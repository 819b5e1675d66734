Option Strict Off
Option Explicit On

''' <summary>
''' Scratch data set for one-value queries: table Aux1 takes whatever columns the query returns
''' (Valor, NRT, ...).
''' </summary>
<Global.System.ComponentModel.DesignerCategory("code"), Serializable()> _
Partial Public Class DsAux
    Inherits Global.System.Data.DataSet

    Public ReadOnly Property Aux1 As New DataTable("Aux1")

    Public Sub New()
        DataSetName = "DsAux"
        Tables.Add(Aux1)
    End Sub
End Class
