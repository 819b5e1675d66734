Option Strict Off
Option Explicit On

''' <summary>
''' The due-date listing ImpVenciment.rpt (ImpVisorVenciments); the layout itself is loaded through FileName.
''' </summary>
Public Class ImpVenciment
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "ImpVenciment.rpt"
        End Get
        Set(ByVal value As String)
            '''''''''''''''''no es pot modificar
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            '''''''''''''''''no es pot modificar
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Venciments.ImpVenciment.rpt"
        End Get
        Set(ByVal value As String)
            '''''''''''''''''no es pot modificar
        End Set
    End Property
End Class
