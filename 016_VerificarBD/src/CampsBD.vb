' Holds six text attributes of one database field (name, type, null flag, key, default value and
' extra), filled through the six-argument constructor or the setters and read back through
' matching getters. Each setter converts its untyped argument to String and stores an empty string
' if that conversion throws.
Imports Microsoft.VisualBasic


Public Class CampsBD

    Private campsBDc, TipusCBD, ValNullCBD, ValDefCBD, ExtraCBD, KeyCBD As String


    ''' <summary>
    ''' Leaves every field Nothing until a setter is called.
    ''' </summary>
    Public Sub New()


    End Sub

    ''' <summary>
    ''' The untyped parameters are Objects, and the key comes before the default value, unlike the
    ''' field declaration order.
    ''' </summary>
    Public Sub New(ByVal NomCamp, ByVal TipusCamp, ByVal ValNul, ByVal Ky, ByVal ValDef, ByVal Extra)

        setNom(NomCamp)
        setTipus(TipusCamp)
        setValNul(ValNul)
        setKey(Ky)
        setValDef(ValDef)
        setExtres(Extra)


    End Sub

    Public Function getNomCamp() As String

        getNomCamp = campsBDc

    End Function
    Public Function getTipusCamp() As String
        Return TipusCBD
    End Function
    Public Function getValNul() As String
        Return ValNullCBD
    End Function
    Public Function getKy() As String
        Return KeyCBD

    End Function
    Public Function getValDef() As String
        Return ValDefCBD

    End Function
    Public Function getExtres() As String
        Return ExtraCBD

    End Function

    ''' <summary>
    ''' ByRef never writes back; DBNull.Value fails the String conversion and becomes "", but
    ''' Nothing stays Nothing.
    ''' </summary>
    Public Sub setNom(ByRef n)
        Try
            campsBDc = n
        Catch ex As Exception
            campsBDc = ""
        End Try
    End Sub
    Public Sub setTipus(ByRef n)

        Try
            TipusCBD = n
        Catch ex As Exception
            TipusCBD = ""
        End Try

    End Sub
    Public Sub setValNul(ByRef n)
        Try
            ValNullCBD = n
        Catch ex As Exception
            ValNullCBD = ""
        End Try

    End Sub
    Public Sub setKey(ByRef n)
        Try
            KeyCBD = n
        Catch ex As Exception
            KeyCBD = ""
        End Try

    End Sub
    Public Sub setValDef(ByRef n)
        Try
            ValDefCBD = n
        Catch ex As Exception
            ValDefCBD = ""
        End Try

    End Sub
    Public Sub setExtres(ByRef n)
        Try
            ExtraCBD = n
        Catch ex As Exception
            ExtraCBD = ""
        End Try
    End Sub

End Class
