Imports System.Reflection
Imports ClassesBd
Imports GlobalVars

Namespace ProvesFitxers

    ''' <summary>
    ''' Answers the message boxes the forms open during a test with Resposta and keeps their texts;
    ''' any other modal form is handed to Accio.
    ''' </summary>
    Public Class Dialegs
        Implements IDisposable

        ''' <summary>
        ''' Text of every message box answered, in the order the timer found them.
        ''' </summary>
        Public ReadOnly Missatges As New List(Of String)
        ''' <summary>
        ''' Answer given once Respostes is empty; OK unless a test changes it.
        ''' </summary>
        Public Resposta As DialogResult = DialogResult.OK
        ''' <summary>Answers for the next message boxes, in order; then Resposta.</summary>
        Public ReadOnly Respostes As New Queue(Of DialogResult)
        ''' <summary>
        ''' Called for any other modal form; when it is Nothing, those forms are left open.
        ''' </summary>
        Public Accio As Action(Of Form)
        ''' <summary>
        ''' A forms Timer ticks on the UI thread whenever messages are pumped, including inside the
        ''' loop of a modal dialog, so it can answer boxes that block the test.
        ''' </summary>
        Private WithEvents rellotge As New Timer With {.Interval = 100}

        Public Sub New()
            rellotge.Start()
        End Sub

        Private Sub rellotge_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles rellotge.Tick
            ' The open forms are copied first because answering or closing a form changes
            ' Application.OpenForms during the loop; with no forms, the bound -1 gives an empty
            ' array.
            Dim obertes(Application.OpenForms.Count - 1) As Form
            CType(Application.OpenForms, ICollection).CopyTo(obertes, 0)
            For Each f As Form In obertes
                If f.GetType().Name = "MessageBoxForm" Then
                    ' The box text is read from the private field msgbox_text of the
                    ' MessageBoxForm type by reflection.
                    Missatges.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                    ' Setting DialogResult on a modal form ends its ShowDialog with that value;
                    ' queued answers are used before Resposta.
                    f.DialogResult = If(Respostes.Count > 0, Respostes.Dequeue(), Resposta)
                ElseIf f.Modal AndAlso Accio IsNot Nothing Then
                    Accio(f)
                End If
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' The timer is stopped before it is disposed so no tick runs against a finished test.
            rellotge.Stop()
            rellotge.Dispose()
        End Sub
    End Class

    ''' <summary>Company, user and fiscal year 9009 of these tests, and reflection helpers.</summary>
    Public Module Prova
        Public Const Emp As Integer = 9009

        Public Function Invoca(ByVal obj As Object, ByVal nom As String, ParamArray args As Object()) As Object
            ' Only the name and the number of arguments are matched, and the first match is taken,
            ' so overloads with the same count are not told apart; when nothing matches, First
            ' throws.
            Dim m As MethodInfo = obj.GetType().GetMethods(BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).
                First(Function(x) x.Name = nom AndAlso x.GetParameters().Length = args.Length)
            ' An exception thrown by the invoked method arrives wrapped in a
            ' TargetInvocationException.
            Return m.Invoke(obj, args)
        End Function

        Public Function Camp(ByVal obj As Object, ByVal nom As String) As Object
            ' Only fields declared on the runtime type are found; an unknown name gives Nothing
            ' from GetField, and GetValue then fails.
            Return obj.GetType().GetField(nom, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(obj)
        End Function

        Public Function Escalar(ByVal con As UtilitatsBD, ByVal sql As String) As Object
            ' ExecuteScalar returns the first column of the first row; MySQL gives Count(*) as a
            ' Long, which is why the tests compare counts with 0L, 1L and 2L.
            Return New MySql.Data.MySqlClient.MySqlCommand(sql, con.myCon).ExecuteScalar()
        End Function

        ''' <summary>The text the report stand-in exports: file, parameters and the rows of its tables.</summary>
        Public Function TextInforme(ByVal informe As CrystalDecisions.CrystalReports.Engine.ReportDocument) As String
            ' The report is exported to a fresh temporary file, read back as text and deleted.
            Dim fitxer As String = IO.Path.GetTempFileName()
            informe.ExportOptions.DestinationOptions = New CrystalDecisions.Shared.DiskFileDestinationOptions With {.DiskFileName = fitxer}
            informe.Export()
            TextInforme = IO.File.ReadAllText(fitxer)
            IO.File.Delete(fitxer)
        End Function

        ''' <summary>Lets the forms handle their pending messages (Shown, focus) for a moment.</summary>
        Public Sub Espera(Optional ByVal ms As Integer = 300)
            Dim fi As Date = Now.AddMilliseconds(ms)
            ' Do...Loop While pumps at least once, even for 0 ms; the 10 ms sleep keeps the loop
            ' from spinning.
            Do
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            Loop While Now < fi
        End Sub

        Public Sub Esborra(ByVal con As UtilitatsBD)
            ' The rows of company Emp are removed from each listed table; Prepara calls this
            ' first, so rows left by an interrupted run cannot collide.
            For Each taula As String In {"major", "amortitzacions", "marcaamortitzacions", "placompte", "moneda", "bancs", "centrecostos",
                                         "concepte", "diari", "exercicis", "configuracio"}
                con.ExecutaInsert("Delete From " & taula & " Where IdEmpresa=" & Emp)
            Next
            ' The company row is deleted last, after everything filed under it.
            con.ExecutaInsert("Delete From empreses Where Codi_Empresa=" & Emp)
        End Sub

        ''' <summary>Company 9009 with the open fiscal year '9009' (2026) and its settings.</summary>
        Public Function Prepara(Optional ByVal multimoneda As Integer = 0) As UtilitatsBD
            Dim con As New UtilitatsBD()
            ' Leftovers from earlier runs are cleared before the company, its settings and its
            ' open year '9009' are inserted.
            Esborra(con)
            con.ExecutaInsert("Insert Into empreses (Codi_Empresa, Nom_Empresa) Values (9009, 'Empresa prova 9009')")
            ' multimoneda is concatenated into the SQL as a number; the setting's year 2026-01-01
            ' to 2026-12-31 matches the year inserted next.
            con.ExecutaInsert("Insert Into configuracio (Multimoneda, CentreCost, IdEmpresa, IniExercici, FiExercici, CompteGuany, PeuLlistats) Values (" & multimoneda & ", 0, 9009, '2026-01-01', '2026-12-31', 668000, 'Peu 9009')")
            con.ExecutaInsert("Insert Into exercicis (IdEmpresa, DataInici, DataFinal, EstatExercici, Tipus, NomExercici) Values (9009, '2026-01-01', '2026-12-31', 'Obert', 'Complert', '9009')")
            ' The shared globals are pointed at company, user and year 9009, with 1 June 2026
            ' inside the year, because the forms read these values.
            GV.GVIdEmpresa = Emp
            GV.GVIdUsuari = Emp
            GV.GVNomExercici = "9009"
            GV.GVDates = New Date(2026, 6, 1)
            Return con
        End Function

        Public Sub Compte(ByVal con As UtilitatsBD, ByVal compte As Long, ByVal superior As Long, Optional ByVal exercici As String = "9009")
            ' Each account is named "Compte <number>", always gets FormaPagament 20, and uses
            ' superior 0 for a top-level account.
            con.ExecutaInsert("Insert Into placompte (Compte, Designacio, CompteSuperior, Multi, Actiu, IdEmpresa, NomExercici, FormaPagament) Values (" &
                              compte & ", 'Compte " & compte & "', " & superior & ", 0, 'Actiu', 9009, '" & exercici & "', 20)")
        End Sub
    End Module

End Namespace
