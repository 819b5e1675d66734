' Fills shared session globals, then opens the Transferencia form modally.
Imports GlobalVars

Module Proves
    Public Sub main()
        GV.GVIdEmpresa = 2
        GV.GVIdUsuari = 53
        GV.GVDates = Today
        ' Overrides Today, so a fixed date is used.
        GV.GVDates = "10/10/2008"
        GV.GVNomExercici = "2008"
        Dim f As New Transferencia
        f.ShowDialog()

    End Sub
End Module
