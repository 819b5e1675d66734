''' <summary>
''' Holds shared, process-wide fields that any code can read or write without creating an instance.
''' </summary>
Public Class GV
    Public Shared GVIdEmpresa As Integer
    Public Shared GVNomExercici As String
    Public Shared GVIdUsuari As Integer              'Usuari actiu
    Public Shared GVTipusInstal As Integer
    Public Shared GVDates As Date
    Public Shared GVNomEmpresa As String
    Public Shared GVModulsContr As String


End Class
