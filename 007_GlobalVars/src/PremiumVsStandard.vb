''' <summary>
''' Menu options by installation tier (GV.GVTipusInstal). The standard installation leaves out the
''' options of the extended version; any other tier, the unset 0 included, has every option.
''' </summary>
Public Class PremiumVsStandard
    Public Const TipusStandard As Integer = 1

    ''' <summary>IdOpc of opcionsmenu (OpcionsMenuValid.XML) only in the extended version:
    ''' Amortitzacions, Balanços, Venciments and Importació exterior.</summary>
    Private Shared ReadOnly OpcionsPremium As Integer() = {204, 401, 402, 501, 502, 503, 504, 505, 703}

    Public Shared Function PermisPoS(ByVal tipusInstal As Integer, ByVal idOpc As Integer, ByVal esMenu As Boolean) As Boolean
        If tipusInstal <> TipusStandard Then Return True
        Return Not OpcionsPremium.Contains(idOpc)
    End Function
End Class
