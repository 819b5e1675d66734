''' <summary>
''' Dataset de la configuració del programa (Dsgral de ProgConfig): la taula Configuracio amb la fila
''' de configuracio de l'empresa activa, omplerta i desada per l'adaptador de ProgConfig.
''' </summary>
<System.ComponentModel.DesignerCategory("code")> _
Public Class ConfigApp
    Inherits System.Data.DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "ConfigApp"
        Me.Tables.Add("Configuracio")
    End Sub

    Public ReadOnly Property Configuracio() As System.Data.DataTable
        Get
            Return Me.Tables("Configuracio")
        End Get
    End Property
End Class
