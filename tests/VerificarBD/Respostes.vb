Imports System.Reflection
Imports ClassesBd

Namespace Verificacio

    ''' <summary>
    ''' Answers the message boxes the forms open during a test and keeps their texts.
    ''' </summary>
    Public Class Respostes
        Implements IDisposable

        Public ReadOnly Missatges As New List(Of String)
        Public Resposta As DialogResult = DialogResult.Yes
        Private WithEvents rellotge As New Timer With {.Interval = 100}

        Public Sub New()
            rellotge.Start()
        End Sub

        Private Sub rellotge_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles rellotge.Tick
            Dim obertes(Application.OpenForms.Count - 1) As Form
            CType(Application.OpenForms, ICollection).CopyTo(obertes, 0)
            For Each f As Form In obertes
                If f.GetType().Name = "MessageBoxForm" Then
                    Missatges.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                    f.DialogResult = Resposta
                End If
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            rellotge.Stop()
            rellotge.Dispose()
        End Sub
    End Class

    ''' <summary>Reflection, queries and the start of the updaters as programs of their own.</summary>
    Public Module Eines

        Public Function Invoca(ByVal obj As Object, ByVal nom As String, ParamArray args As Object()) As Object
            Return obj.GetType().GetMethod(nom, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(obj, args)
        End Function

        Public Function Escalar(ByVal con As UtilitatsBD, ByVal sql As String) As Object
            Using cmd As New MySql.Data.MySqlClient.MySqlCommand(sql, con.myCon)
                Return cmd.ExecuteScalar()
            End Using
        End Function

        Public ReadOnly Property Bin As String
            Get
                Return IO.Path.GetDirectoryName(GetType(VerificarBD.VerficadorBD).Assembly.Location)
            End Get
        End Property

        ''' <summary>Writes the settings of a program (section name = value) into its .exe.config and returns the old text.</summary>
        Public Function Configura(ByVal exe As String, ByVal ParamArray seccions As String()) As String
            Dim fitxer = IO.Path.Combine(Bin, exe & ".config")
            Dim abans = IO.File.ReadAllText(fitxer)
            ' Settings a test left behind (a run that was stopped) go first.
            abans = Text.RegularExpressions.Regex.Replace(abans, "<configSections>.*</applicationSettings>", "", Text.RegularExpressions.RegexOptions.Singleline)
            Dim grup = "<sectionGroup name=""applicationSettings"" type=""System.Configuration.ApplicationSettingsGroup, System, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089"">"
            Dim valors = ""
            For i As Integer = 0 To seccions.Length - 1 Step 3
                grup &= "<section name=""" & seccions(i) & """ type=""System.Configuration.ClientSettingsSection, System, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089"" />"
                valors &= "<" & seccions(i) & "><setting name=""" & seccions(i + 1) & """ serializeAs=""String""><value>" & seccions(i + 2) & "</value></setting></" & seccions(i) & ">"
            Next
            IO.File.WriteAllText(fitxer, abans.Replace("<configuration>", "<configuration><configSections>" & grup & "</sectionGroup></configSections><applicationSettings>" & valors & "</applicationSettings>"))
            Return abans
        End Function

        ''' <summary>Starts a program of the output folder under Mono, as the updaters start each other.</summary>
        Public Function Executa(ByVal exe As String, ByVal arguments As String) As Process
            Dim inici As New ProcessStartInfo("mono", """" & IO.Path.Combine(Bin, exe) & """ " & arguments) With {.UseShellExecute = False}
            Return Process.Start(inici)
        End Function

        ''' <summary>The ids of the windows whose title holds the text.</summary>
        Public Function Finestres(ByVal titol As String) As String()
            Dim cerca = Process.Start(New ProcessStartInfo("xdotool", "search --name """ & titol & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim ids = cerca.StandardOutput.ReadToEnd().Split(CChar(vbLf)).Where(Function(f) f.Trim() <> "").ToArray()
            cerca.WaitForExit()
            Return ids
        End Function

        ''' <summary>
        ''' Waits for a window whose title holds the text, other than those of abans, then presses Return on
        ''' it. False if none came.
        ''' </summary>
        Public Function ResponFinestra(ByVal titol As String, ByVal segons As Integer, Optional ByVal abans As String() = Nothing) As Boolean
            For i As Integer = 1 To segons * 2
                Dim finestra = Finestres(titol).Except(If(abans, New String() {})).FirstOrDefault()
                If finestra IsNot Nothing Then
                    Process.Start(New ProcessStartInfo("xdotool", "key --window " & finestra & " Return") With {.UseShellExecute = False}).WaitForExit()
                    Return True
                End If
                Threading.Thread.Sleep(500)
            Next
            Return False
        End Function
    End Module

End Namespace
