''' <summary>
''' Module members are reachable as GlobalVars.X from any file, as 015 does with
''' GlobalVars.GVIdEmpresa. They read the same shared values as GV.
''' </summary>
Public Module GlobalVars
    Public ReadOnly Property GVIdEmpresa As Integer
        Get
            Return GV.GVIdEmpresa
        End Get
    End Property

    Public ReadOnly Property GVNomExercici As String
        Get
            Return GV.GVNomExercici
        End Get
    End Property

    Public ReadOnly Property GVDates As Date
        Get
            Return GV.GVDates
        End Get
    End Property
End Module
