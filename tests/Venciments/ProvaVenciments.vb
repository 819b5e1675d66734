Imports System.Reflection
Imports ClassesBd
Imports GlobalVars

Namespace ProvesVenciments

    ''' <summary>
    ''' Answers the message boxes the forms open during a test (Resposta) and keeps their texts; any
    ''' other modal form is handed to Accio.
    ''' </summary>
    Public Class Dialegs
        Implements IDisposable

        ''' <summary>
        ''' Texts of the message boxes that were answered, in the order the timer found them.
        ''' </summary>
        Public ReadOnly Missatges As New List(Of String)
        ''' <summary>
        ''' Every message box gets this answer. Tests set No to decline a prompt and set it back to
        ''' Yes afterwards.
        ''' </summary>
        Public Resposta As DialogResult = DialogResult.Yes
        ''' <summary>
        ''' Called for each modal form that is not a message box. While it is Nothing, such forms
        ''' stay open.
        ''' </summary>
        Public Accio As Action(Of Form)
        ''' <summary>
        ''' Forms already handed to Accio, so a dialog still open on a later tick is not handed over
        ''' twice.
        ''' </summary>
        Private ReadOnly atesos As New HashSet(Of Form)
        ''' <summary>
        ''' This Forms timer ticks every 100 ms on the UI thread, but only while messages are
        ''' pumped, either by Espera's DoEvents or by a modal loop.
        ''' </summary>
        Private WithEvents rellotge As New Timer With {.Interval = 100}

        ''' <summary>
        ''' Starting the timer at construction lets boxes that open right afterwards be answered.
        ''' </summary>
        Public Sub New()
            rellotge.Start()
        End Sub

        Private Sub rellotge_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles rellotge.Tick
            ' The forms are copied first because answering a form closes it, which would change
            ' OpenForms mid-loop. With no open form the array has length zero and the loop does
            ' nothing.
            Dim obertes(Application.OpenForms.Count - 1) As Form
            CType(Application.OpenForms, ICollection).CopyTo(obertes, 0)
            For Each f As Form In obertes
                If f.GetType().Name = "MessageBoxForm" Then
                    ' The message box form is recognised by its type name, and its text is read
                    ' from its non-public msgbox_text field through reflection.
                    Missatges.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                    ' Setting DialogResult on a modal form closes it, and that result is what the
                    ' code that opened it gets back.
                    f.DialogResult = Resposta
                ElseIf f.Modal AndAlso Accio IsNot Nothing AndAlso Not atesos.Contains(f) Then
                    ' Handled after this tick returns: a form's answer may open another modal one.
                    atesos.Add(f)
                    ' A local copy, so the queued call runs the handler set at this tick even if
                    ' the test replaces Accio before the call runs.
                    Dim accioForm = Accio
                    f.BeginInvoke(New MethodInvoker(Sub() accioForm(f)))
                End If
            Next
        End Sub

        ''' <summary>
        ''' Stops the ticks; any forms still open are left as they are.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            rellotge.Stop()
            rellotge.Dispose()
        End Sub
    End Class

    ''' <summary>Company and fiscal year 9015 with customers, suppliers and a bank; due dates are added by each test.</summary>
    Public Module Prova
        ''' <summary>
        ''' Every row inserted by Prepara and Venciment carries this company, and Esborra deletes by
        ''' it.
        ''' </summary>
        Public Const Emp As Integer = 9015
        ''' <summary>
        ''' Bank rows point their Ruta here, so generated bank files land in this folder. Prepara
        ''' empties it for each test.
        ''' </summary>
        Public ReadOnly Carpeta As String = IO.Path.Combine(IO.Path.GetTempPath(), "venc9015")

        ''' <summary>
        ''' Picks the first method, public or not, with this name and parameter count, so overloads
        ''' with the same count are not told apart. First throws when nothing matches. Used to call
        ''' private event handlers and passarCon.
        ''' </summary>
        Public Function Invoca(ByVal obj As Object, ByVal nom As String, ParamArray args As Object()) As Object
            Dim m As MethodInfo = obj.GetType().GetMethods(BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).
                First(Function(x) x.Name = nom AndAlso x.GetParameters().Length = args.Length)
            Return m.Invoke(obj, args)
        End Function

        ''' <summary>
        ''' Reads a field, public or not. A WithEvents control is reached through its
        ''' underscore-prefixed backing field, as in "_BtCarregar".
        ''' </summary>
        Public Function Camp(ByVal obj As Object, ByVal nom As String) As Object
            Return obj.GetType().GetField(nom, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(obj)
        End Function

        ''' <summary>
        ''' ExecuteScalar returns the first column of the first row: Nothing when there are no rows,
        ''' and DBNull for an SQL NULL.
        ''' </summary>
        Public Function Escalar(ByVal con As UtilitatsBD, ByVal sql As String) As Object
            Return New MySql.Data.MySqlClient.MySqlCommand(sql, con.myCon).ExecuteScalar()
        End Function

        ''' <summary>
        ''' Pumps messages for ms milliseconds so timer ticks, queued Accio calls and form events
        ''' can run. The default of 300 gives about thirty rounds of DoEvents plus a 10 ms sleep.
        ''' </summary>
        Public Sub Espera(Optional ByVal ms As Integer = 300)
            Dim fi As Date = Now.AddMilliseconds(ms)
            Do
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            Loop While Now < fi
        End Sub

        ''' <summary>
        ''' Child tables are cleared first and the company row last. usuaris is not touched, so a
        ''' test that adds a user removes it itself.
        ''' </summary>
        Public Sub Esborra(ByVal con As UtilitatsBD)
            For Each taula As String In {"venciment", "major", "placompte", "moneda", "concepte", "bancs", "exercicis", "configuracio"}
                con.ExecutaInsert("Delete From " & taula & " Where IdEmpresa=" & Emp)
            Next
            con.ExecutaInsert("Delete From empreses Where Codi_Empresa=" & Emp)
        End Sub

        ''' <summary>
        ''' First clears leftovers of an earlier run. It then builds the company, its open fiscal
        ''' year, currency 1, concept FR, seven accounts and two banks, and points the GV globals
        ''' that the forms read at company 9015. The caller owns the returned open connection and
        ''' closes it with TancaCon.
        ''' </summary>
        Public Function Prepara() As UtilitatsBD
            Dim con As New UtilitatsBD()
            Esborra(con)
            If IO.Directory.Exists(Carpeta) Then IO.Directory.Delete(Carpeta, True)
            IO.Directory.CreateDirectory(Carpeta)
            con.ExecutaInsert("Insert Into empreses (Codi_Empresa, Nom_Empresa, Adreca, CPostal, Poblacio, CIF) Values (9015, 'Empresa 9015', 'Carrer Major 1', 'AD500', 'Andorra la Vella', 'L-701234-X')")
            con.ExecutaInsert("Insert Into configuracio (Multimoneda, IdEmpresa, IniExercici, FiExercici, PeuLlistats) Values (0, 9015, '2026-01-01', '2026-12-31', 'Peu 9015')")
            con.ExecutaInsert("Insert Into exercicis (IdEmpresa, DataInici, DataFinal, EstatExercici, Tipus, NomExercici) Values (9015, '2026-01-01', '2026-12-31', 'Obert', 'Complert', '9015')")
            con.ExecutaInsert("Insert Into moneda (id, Simbol, NomMoneda, Valor, IdEmpresa, NomExercici) Values (1, 'EUR', 'Euro', 1, 9015, '9015')")
            con.ExecutaInsert("Insert Into concepte (Clau, Concepte, IdEmpresa, NomExercici) Values ('FR', 'Factura', 9015, '9015')")
            ' Customers and suppliers get an IBAN and BIC; the cheque supplier and the two bank
            ' accounts have none.
            Compte(con, 43000001, 13, "ES9121000418450200051332", "CAIXESBBXXX", "Client u")
            Compte(con, 43000002, 13, "ES6000491500051234567892", "BSCHESMMXXX", "Client dos")
            Compte(con, 40000001, 12, "ES1720852066623456789011", "CAZRES2ZXXX", "Proveidor u")
            Compte(con, 40000002, 12, "AD1200012030200359100100", "BACAADADXXX", "Proveidor dos")
            Compte(con, 40000003, 10, "", "", "Proveidor xec")
            Compte(con, 57200001, 20, "", "", "Banc 1")
            Compte(con, 57200002, 20, "", "", "Banc 2")
            ' 901501 and 901502 are the codes TriaBanc picks. Each bank links to one 572 account,
            ' which is where the postings are checked.
            Banc(con, 901501, "BANCU", "57200001")
            Banc(con, 901502, "BANCDOS", "57200002")
            GV.GVIdEmpresa = Emp
            GV.GVIdUsuari = Emp
            GV.GVNomExercici = "9015"
            GV.GVDates = New Date(2026, 6, 1)
            Return con
        End Function

        ''' <summary>
        ''' Values are concatenated into the SQL text, so nom must not contain a quote. Every
        ''' account gets Banc 901501 and an NRT made of "NRT" followed by its number.
        ''' </summary>
        Private Sub Compte(ByVal con As UtilitatsBD, ByVal compte As Long, ByVal fp As Integer, ByVal iban As String, ByVal bic As String, ByVal nom As String)
            con.ExecutaInsert("Insert Into placompte (Compte, Designacio, CompteSuperior, Multi, Actiu, Adreca, Poblacio, Banc, IdEmpresa, CompteBanc, Swift, NomExercici, FormaPagament, NRT) Values (" &
                              compte & ", '" & nom & "', 0, 0, 'Actiu', 'Carrer " & compte & "', 'Escaldes', 901501, 9015, '" & iban & "', '" & bic & "', '9015', " & fp & ", 'NRT" & compte & "')")
        End Sub

        ''' <summary>
        ''' All banks share the same IBAN, Swift and Lliurador. Only the code, name and linked
        ''' account differ, and the name (BANCU, BANCDOS) is what the generated file names and
        ''' reports carry.
        ''' </summary>
        Private Sub Banc(ByVal con As UtilitatsBD, ByVal codi As Long, ByVal nom As String, ByVal compte As String)
            con.ExecutaInsert("Insert Into bancs (CodiBanc, NomBanc, IdEmpresa, Compte, ABA, ComptePlaCompte, Ruta, Lliurador, Swift) Values (" &
                              codi & ", '" & nom & "', 9015, 'AD1200012030200359100100', '01', '" & compte & "', '" & Carpeta & "', '1234', 'BACAADADXXX')")
        End Sub

        ''' <summary>A due date of the company; returns its id.</summary>
        Public Function Venciment(ByVal con As UtilitatsBD, ByVal compte As Long, ByVal data As String, ByVal debit As Double, ByVal credit As Double, Optional ByVal concepte As String = "Factura") As Long
            ' A zero debit or credit is stored as NULL, and Import is their sum: debit 0 with
            ' credit 120.5 gives Debit NULL, Credit 120.5, Import 120.5. The date goes in as the
            ' text given, and LastInsertedId returns the new row's id.
            Dim cmd As New MySql.Data.MySqlClient.MySqlCommand("Insert Into venciment (compte, Data, Operacio, Apunt, Concepte, Debit, Credit, Xec, DescCompte, Divisa, Import, IdEmpresa) Values (@c, @d, 1, '1', @con, @deb, @cre, 0, @desc, 1, @imp, 9015)", con.myCon)
            cmd.Parameters.AddWithValue("@c", compte)
            cmd.Parameters.AddWithValue("@d", data)
            cmd.Parameters.AddWithValue("@con", concepte)
            cmd.Parameters.AddWithValue("@deb", If(debit = 0, CObj(DBNull.Value), debit))
            cmd.Parameters.AddWithValue("@cre", If(credit = 0, CObj(DBNull.Value), credit))
            cmd.Parameters.AddWithValue("@desc", "Compte " & compte)
            cmd.Parameters.AddWithValue("@imp", debit + credit)
            cmd.ExecuteNonQuery()
            Return cmd.LastInsertedId
        End Function

        ''' <summary>
        ''' The last open form of type T in OpenForms, or Nothing when none is open.
        ''' </summary>
        Public Function Formulari(Of T As Form)() As T
            Return Application.OpenForms.OfType(Of T)().LastOrDefault()
        End Function
    End Module

End Namespace
