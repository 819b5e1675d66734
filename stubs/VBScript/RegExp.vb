' Stand-in for the COM object "vbscript.regexp" (VBScript's RegExp), which CreateObject makes from
' this class through its ProgId when VBScript.dll sits in the program's folder. The matching is
' done by System.Text.RegularExpressions.
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions

Namespace VBScript

    <ProgId("vbscript.regexp")>
    Public Class RegExp

        Public Property Pattern As String = ""
        Public Property IgnoreCase As Boolean
        Public Property [Global] As Boolean

        ''' <summary>True when the pattern matches somewhere in the text.</summary>
        Public Function Test(ByVal sourceString As String) As Boolean
            Dim opcions As RegexOptions = If(IgnoreCase, RegexOptions.IgnoreCase, RegexOptions.None)
            Return Regex.IsMatch(If(sourceString, ""), Pattern, opcions)
        End Function

    End Class

End Namespace
