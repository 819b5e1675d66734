Imports System.Reflection
Imports ClassesBd
Imports GlobalVars

Namespace ProvesImportacio

    ''' <summary>
    ''' Answers the message boxes the forms open during a test with Resposta and keeps their texts; the
    ''' password check gets the test user's password and any other modal form goes to Accio.
    ''' </summary>
    Public Class Dialegs
        Implements IDisposable

        ''' <summary>
        ''' Text of each message box the timer answers, added in the order it finds them, so a test
        ''' can check what the forms said.
        ''' </summary>
        Public ReadOnly Missatges As New List(Of String)
        ''' <summary>
        ''' Given to every message box found; a test sets it before the action that raises the box.
        ''' </summary>
        Public Resposta As DialogResult = DialogResult.Yes
        ''' <summary>
        ''' Called on each tick for any other modal form still open, so it must close that form
        ''' itself, for example by setting its DialogResult, or it is called again.
        ''' </summary>
        Public Accio As Action(Of Form)
        ''' <summary>
        ''' A Windows Forms timer ticks through the UI thread's message loop, which a modal
        ''' ShowDialog keeps pumping, so the handler runs while the test is blocked on a dialog.
        ''' </summary>
        Private WithEvents rellotge As New Timer With {.Interval = 100}

        Public Sub New()
            ' Answering starts as soon as the object exists and lasts until Dispose, so a Using
            ' block around the action limits it to that action.
            rellotge.Start()
        End Sub

        Private Sub rellotge_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles rellotge.Tick
            ' The open forms are copied first because closing a form while For Each walks
            ' Application.OpenForms would change the collection.
            Dim obertes(Application.OpenForms.Count - 1) As Form
            CType(Application.OpenForms, ICollection).CopyTo(obertes, 0)
            For Each f As Form In obertes
                If f.GetType().Name = "MessageBoxForm" Then
                    Missatges.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                    ' Setting DialogResult on a modal form ends its ShowDialog, which returns
                    ' Resposta to the code that showed the box.
                    f.DialogResult = Resposta
                ElseIf TypeOf f Is ValidacioUsrTasques.UsrValidacio AndAlso f.Visible Then
                    ' The password goes into the first TextBox placed directly on the form, then
                    ' the accept handler is called through Invoca with a sender and arguments
                    ' pair.
                    f.Controls.OfType(Of TextBox).First().Text = Prova.Pwd
                    Invoca(f, "BTAcceptar_Click", f, EventArgs.Empty)
                ElseIf f.Modal AndAlso Accio IsNot Nothing Then
                    Accio(f)
                End If
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            rellotge.Stop()
            rellotge.Dispose()
        End Sub
    End Class

    ''' <summary>Company, user and fiscal year 9111 (2026) of these tests, and reflection helpers.</summary>
    Public Module Prova
        ''' <summary>
        ''' Used as company code, user code and cleanup key; the 9111 literals in Prepara, Compte
        ''' and Apunt must stay equal to it.
        ''' </summary>
        Public Const Emp As Integer = 9111
        Public Const Pwd As String = "prova9111"
        ''' <summary>
        ''' Tables Esborra empties for company Emp, each by its IdEmpresa column.
        ''' </summary>
        Public ReadOnly Taules As String() = {"major", "placompte", "venciment", "moneda", "concepte", "exercicis", "periodes",
            "configuracio", "diari", "bancs", "centrecostos", "balanc", "opepredefi", "marcaopepredefi", "amortitzacions",
            "marcaamortitzacions", "pressupost", "fitxersoperacions", "balancactiupassiu", "balancap7", "balancap8", "balancap9", "balancap10"}

        ''' <summary>
        ''' Takes the first public or non-public instance method named nom whose parameter count
        ''' equals the argument count, so among same-count overloads the first listed wins; First
        ''' throws when none matches.
        ''' </summary>
        Public Function Invoca(ByVal obj As Object, ByVal nom As String, ParamArray args As Object()) As Object
            Dim m As MethodInfo = obj.GetType().GetMethods(BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).
                First(Function(x) x.Name = nom AndAlso x.GetParameters().Length = args.Length)
            Return m.Invoke(obj, args)
        End Function

        Public Function Camp(ByVal obj As Object, ByVal nom As String) As Object
            Return obj.GetType().GetField(nom, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(obj)
        End Function

        Public Function Escalar(ByVal con As UtilitatsBD, ByVal sql As String) As Object
            ' ExecuteScalar gives the first column of the first row, Nothing when there are no
            ' rows and DBNull when that value is null.
            Return New MySql.Data.MySqlClient.MySqlCommand(sql, con.myCon).ExecuteScalar()
        End Function

        ''' <summary>The rows of a query as text, one line per row, to compare whole tables.</summary>
        Public Function Files(ByVal con As UtilitatsBD, ByVal sql As String) As String
            Dim t As New DataTable
            Call New MySql.Data.MySqlClient.MySqlDataAdapter(sql, con.myCon).Fill(t)
            ' Fields are joined by | and rows by line feeds; a null field prints as empty text, so
            ' rows (1, 'a') and (2, Null) become 1|a, a line feed, then 2|.
            Return String.Join(vbLf, t.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))
        End Function

        ''' <summary>Answers the open or save dialog that is showing with the file fitxer.</summary>
        Public Sub TriaFitxer(ByVal dialeg As FileDialog, ByVal fitxer As String)
            Dim camps As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
            ' The name is written into the dialog's non-public file name combo box and its open or
            ' save button is clicked, as a user would answer it.
            CType(GetType(FileDialog).GetField("fileNameComboBox", camps).GetValue(dialeg), ComboBox).Text = fitxer
            CType(GetType(FileDialog).GetField("openSaveButton", camps).GetValue(dialeg), Button).PerformClick()
        End Sub

        ''' <summary>Lets the forms handle their pending messages for a moment.</summary>
        Public Sub Espera(Optional ByVal ms As Integer = 300)
            Dim fi As Date = Now.AddMilliseconds(ms)
            Do
                ' DoEvents lets timers, such as the one in Dialegs, and queued form events run; Do
                ' ... Loop While runs once even when ms is zero.
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            Loop While Now < fi
        End Sub

        Public Sub Esborra(ByVal con As UtilitatsBD)
            ' Child rows go first, then the company row and the user with the same code, so
            ' Prepara can start over after a failed test.
            For Each taula As String In Taules
                con.ExecutaInsert("Delete From " & taula & " Where IdEmpresa=" & Emp)
            Next
            con.ExecutaInsert("Delete From empreses Where Codi_Empresa=" & Emp)
            con.ExecutaInsert("Delete From usuaris Where Codi_Usuari=" & Emp)
        End Sub

        ''' <summary>
        ''' Company 9111 with the open fiscal year '2026', its currency, its settings (the external
        ''' applications folder is carpeta) and an administrator whose password is Pwd.
        ''' </summary>
        Public Function Prepara(ByVal carpeta As String) As UtilitatsBD
            Dim con As New UtilitatsBD()
            Esborra(con)
            con.ExecutaInsert("Insert Into empreses (Codi_Empresa, Nom_Empresa) Values (9111, 'Empresa prova 9111')")
            con.ExecutaInsert("Insert Into usuaris (Codi_Usuari, Nom_Usuari, Pwd, Nivell_Usuari, Idioma) Values (9111, 'Prova', '" & Pwd & "', '2-Administrador', 'CA')")
            con.ExecutaInsert("Insert Into configuracio (Multimoneda, CentreCost, IdEmpresa, IniExercici, FiExercici, CompteGuany, ComptesResultat, " &
                              "CompteICompres, CompteIVendes, RutaAplGest, RutaImpExp, RecuperarVenciments) Values (0, 0, 9111, '2026-01-01', '2026-12-31', 668000, 12900000, " &
                              "47200000, 47700000, '" & carpeta & "', '" & carpeta & "', 1)")
            con.ExecutaInsert("Insert Into exercicis (IdEmpresa, DataInici, DataFinal, EstatExercici, Tipus, NomExercici) Values (9111, '2026-01-01', '2026-12-31', 'Obert', 'Complert', '2026')")
            con.ExecutaInsert("Insert Into moneda (id, Simbol, NomMoneda, Valor, IdEmpresa, NomExercici) Values (1, 'EUR', 'Euro', 1, 9111, '2026')")
            ' The forms read the company, user and exercise from these globals; GVDates is a day
            ' inside the open year.
            GV.GVIdEmpresa = Emp
            GV.GVIdUsuari = Emp
            GV.GVNomExercici = "2026"
            GV.GVDates = New Date(2026, 6, 1)
            con.setNomExercici("2026")
            Return con
        End Function

        Public Sub Compte(ByVal con As UtilitatsBD, ByVal compte As Long, ByVal superior As Long, ByVal nom As String, Optional ByVal exercici As String = "2026")
            con.ExecutaInsert("Insert Into placompte (Compte, Designacio, CompteSuperior, Multi, Actiu, IdEmpresa, NomExercici, FormaPagament) Values (" &
                              compte & ", '" & nom & "', " & superior & ", 0, 'Actiu', 9111, '" & exercici & "', 20)")
        End Sub

        ''' <summary>
        ''' Debit and credit are SQL text, so the empty side is passed as Null; Import takes credit
        ''' when debit is Null, so debit Null with credit 150.00 stores Import 150.00.
        ''' </summary>
        Public Sub Apunt(ByVal con As UtilitatsBD, ByVal operacio As Integer, ByVal apunt As Integer, ByVal data As String, ByVal compte As String,
                         ByVal debit As String, ByVal credit As String, Optional ByVal exercici As String = "2026", Optional ByVal estat As String = "Diari")
            con.ExecutaInsert("Insert Into major (Operacio, Apunt, Dates, Moneda, Canvi, Compte, Clau, Debit, Credit, EstatOperacio, Usuari, NomExercici, IdEmpresa, Concepte, Import) Values (" &
                              operacio & ", " & apunt & ", '" & data & "', '1', 1, '" & compte & "', 'V', " & debit & ", " & credit & ", '" & estat & "', 'Prova', '" & exercici & "', 9111, 'Apunt " & operacio & "', " & If(debit = "Null", credit, debit) & ")")
        End Sub
    End Module

End Namespace
