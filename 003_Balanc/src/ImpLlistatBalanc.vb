''' <summary>
''' Typed wrapper over the report layout of the list of balance definitions (ImpLlistatBalanc.rpt).
''' VisorLlistatBalanc points FileName at the file on disk and gives it the Balanc and Configuracio
''' tables and the PeuLlistat, DataMenu and NomExercici parameters.
''' </summary>
Public Class ImpLlistatBalanc
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "ImpLlistatBalanc.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Balanc.ImpLlistatBalanc.rpt"
        End Get
        Set(ByVal Value As String)
            ' Do nothing
        End Set
    End Property
End Class
