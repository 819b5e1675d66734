''' <summary>Import en lletres (en català) per als xecs, les remeses i les transferències.</summary>
Public Class X2Lletra

    ''' <summary>
    ''' Kept from the constructor; the conversion below works only on the number and does not query
    ''' the database.
    ''' </summary>
    Private con As UtilitatsBD

    ''' <summary>
    ''' Words for 0 to 19, indexed by value; they also name the hundreds digit (2 to 9) and the
    ''' units digit after a tens word.
    ''' </summary>
    Private Shared unitats() As String = {"zero", "un", "dos", "tres", "quatre", "cinc", "sis", "set", "vuit", "nou", _
                                          "deu", "onze", "dotze", "tretze", "catorze", "quinze", "setze", "disset", "divuit", "dinou"}
    ''' <summary>
    ''' Indexed by the tens digit; entries 0 and 1 are empty because values below 20 come from
    ''' unitats instead.
    ''' </summary>
    Private Shared desenes() As String = {"", "", "vint", "trenta", "quaranta", "cinquanta", "seixanta", "setanta", "vuitanta", "noranta"}

    Public Sub New(ByVal connexio As UtilitatsBD)
        con = connexio
    End Sub

    ''' <summary>Per exemple 1221.5 dona "mil dos-cents vint-i-un euros amb cinquanta cèntims".</summary>
    Public Function dec2Lletres(ByVal import As Double) As String
        ' Rounds the absolute value to whole cents, half away from zero, and adds the sign at the
        ' end. For 1221.5 this gives 122150 cents, then 1221 whole and 50 cents.
        Dim centims As Long = CLng(Math.Round(Math.Abs(import) * 100, 0, MidpointRounding.AwayFromZero))
        Dim enters As Long = centims \ 100
        centims = centims Mod 100
        Dim text As String = enters2Lletres(enters) & If(enters = 1, " euro", " euros")
        If centims > 0 Then text &= " amb " & enters2Lletres(centims) & If(centims = 1, " cèntim", " cèntims")
        If import < 0 Then text = "menys " & text
        Return text
    End Function

    ''' <summary>
    ''' Splits n into millions, thousands and a remainder below 1000. For 1221: milers 1 gives "mil"
    ''' and resta 221 gives "dos-cents vint-i-un". Millions recurse, so larger values still read
    ''' correctly.
    ''' </summary>
    Private Function enters2Lletres(ByVal n As Long) As String
        If n = 0 Then Return unitats(0)
        Dim parts As New List(Of String)
        Dim milions As Long = n \ 1000000
        Dim milers As Long = (n \ 1000) Mod 1000
        Dim resta As Long = n Mod 1000
        If milions > 0 Then parts.Add(If(milions = 1, "un milió", enters2Lletres(milions) & " milions"))
        ' Exactly one thousand reads "mil", never "un mil"; 2000 reads "dos mil".
        If milers > 0 Then parts.Add(If(milers = 1, "mil", centenes(CInt(milers)) & " mil"))
        If resta > 0 Then parts.Add(centenes(CInt(resta)))
        Return String.Join(" ", parts.ToArray)
    End Function

    Private Function centenes(ByVal n As Integer) As String
        Dim c As Integer = n \ 100
        Dim d As Integer = n Mod 100
        Dim text As String = ""
        ' Hundreds read as "cent" for 1 and "dos-cents", "tres-cents" and so on for 2 to 9.
        If c = 1 Then text = "cent" Else If c > 1 Then text = unitats(c) & "-cents"
        If d > 0 Then
            If text <> "" Then text &= " "
            If d < 20 Then
                text &= unitats(d)
            ElseIf d Mod 10 = 0 Then
                text &= desenes(d \ 10)
            ElseIf d < 30 Then
                ' Values 21 to 29 join with "vint-i-", so 21 gives "vint-i-un". From 31 a hyphen
                ' joins them, so 45 gives "quaranta-cinc".
                text &= "vint-i-" & unitats(d Mod 10)
            Else
                text &= desenes(d \ 10) & "-" & unitats(d Mod 10)
            End If
        End If
        Return text
    End Function
End Class
