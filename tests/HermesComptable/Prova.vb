Imports System.Reflection
Imports System.Runtime.Serialization
Imports ClassesBd
Imports HermesComptable

Namespace Principal

    ''' <summary>
    ''' Answers the modal dialogs that the forms open during a test (message boxes with Resposta, any
    ''' other modal form with Accio) and keeps the texts of the message boxes.
    ''' </summary>
    Public Class Dialegs
        Implements IDisposable

        Public ReadOnly Missatges As New List(Of String)
        Public Resposta As DialogResult = DialogResult.Yes
        Public Accio As Action(Of Form)
        Private WithEvents rellotge As New Timer With {.Interval = 100}
        Private ReadOnly atesos As New HashSet(Of Form)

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
                ElseIf f.Modal AndAlso Accio IsNot Nothing AndAlso Not atesos.Contains(f) Then
                    ' Run outside the tick, so that the message boxes the action opens are answered too.
                    atesos.Add(f)
                    f.BeginInvoke(Accio, f)
                End If
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            rellotge.Stop()
            rellotge.Dispose()
        End Sub
    End Class

    ''' <summary>Rows of the tests (companies 9010 and 9011, users 9010 and 9011) and reflection helpers.</summary>
    Public Module Prova

        Public Function Invoca(ByVal obj As Object, ByVal nom As String, ParamArray args As Object()) As Object
            Return obj.GetType().GetMethod(nom, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(obj, args)
        End Function

        Public Function Camp(ByVal obj As Object, ByVal nom As String) As Object
            Return obj.GetType().GetField(nom, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(obj)
        End Function

        Public Sub Assigna(ByVal obj As Object, ByVal nom As String, ByVal valor As Object)
            obj.GetType().GetField(nom, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).SetValue(obj, valor)
        End Sub

        Public Sub Esborra(ByVal con As UtilitatsBD)
            For Each sql As String In {"Delete From menuempresausuari Where IdUsrEmp In (Select IdOpcions_Prohibides From empresausuari Where Codi_Usuari In (9010,9011) Or Codi_Empresa In (9010,9011))",
                                       "Delete From empresausuari Where Codi_Usuari In (9010,9011) Or Codi_Empresa In (9010,9011)",
                                       "Delete From exercicis Where IdEmpresa In (9010,9011)", "Delete From configuracio Where IdEmpresa In (9010,9011)",
                                       "Delete From usuaris Where Codi_Usuari In (9010,9011)", "Delete From empreses Where Codi_Empresa In (9010,9011)"}
                con.ExecutaInsert(sql)
            Next
        End Sub

        ''' <summary>
        ''' Administrator 9010 (password clau901010, the form's longest) in companies 9010 (options 101 and 103 of Fitxers, and
        ''' every top-level option) and 9011 (option 102); one fiscal year in each company.
        ''' </summary>
        Public Sub Prepara(ByVal con As UtilitatsBD)
            Esborra(con)
            con.ExecutaInsert("Insert Into empreses (Codi_Empresa, Nom_Empresa) Values (9010, 'Empresa prova 9010'), (9011, 'Empresa prova 9011')")
            con.ExecutaInsert("Insert Into usuaris Values (9010, 'Prova 9010', 'clau901010', '2-Administrador', 'P10', 'Catala')")
            con.ExecutaInsert("Insert Into empresausuari Values (9010, 9010, 9010), (9011, 9010, 9011)")
            con.ExecutaInsert("Insert Into menuempresausuari (IdUsrEmp, IdOpc) Select 9010, IdOpc From opcionsmenu Where NumOpcio=0 Or IdOpc In (101,103,801,802)")
            con.ExecutaInsert("Insert Into menuempresausuari (IdUsrEmp, IdOpc) Values (9011, 1), (9011, 102)")
            con.ExecutaInsert("Insert Into exercicis (IdEmpresa, DataInici, DataFinal, EstatExercici, Tipus, NomExercici) Values " &
                              "(9010, '2020-01-01', '2020-12-31', 'Obert', 'Complert', '9010A'), (9011, '2021-01-01', '2021-12-31', 'Obert', 'Complert', '9011A')")
            con.ExecutaInsert("Insert Into configuracio (Multimoneda, IdEmpresa) Values (0, 9010), (0, 9011)")
        End Sub

        ''' <summary>The login dialog as the user goes through it: code, password, company list (the item naming empresa), accept.</summary>
        Public Function Entra(ByVal con As UtilitatsBD, ByVal codi As String, ByVal pwd As String, Optional ByVal empresa As String = Nothing) As ValidarUsuari
            Dim v As New ValidarUsuari(con)
            AddHandler v.Shown, Sub()
                                    v.TxtNumUsr.Text = codi
                                    Invoca(v, "TxtNumUsr_LostFocus", v, EventArgs.Empty)
                                    v.TxtPwd.Text = pwd
                                    Invoca(v, "TxtPwd_LostFocus", v, EventArgs.Empty)
                                    If empresa IsNot Nothing Then v.CBEmpreses.SelectedItem = v.CBEmpreses.Items.Cast(Of String).First(Function(t) t.Contains(empresa))
                                    If v.BtAceptar.Visible Then Invoca(v, "BtAceptar_Click", v, EventArgs.Empty) Else v.Close()
                                End Sub
            v.ShowDialog()
            Return v
        End Function

        ''' <summary>
        ''' The main menu from where its constructor leaves the activation check and the login behind:
        ''' the form, its fields and its designer, with MenuPral.ValidarUsuari already logged in.
        ''' </summary>
        Public Function CreaMenu(ByVal con As UtilitatsBD) As MenuPral
            Dim m As MenuPral = CType(FormatterServices.GetUninitializedObject(GetType(MenuPral)), MenuPral)
            GetType(Form).GetConstructor(Type.EmptyTypes).Invoke(m, Nothing)
            Assigna(m, "prov", New Label(1000) {})
            Assigna(m, "submen", New Label(1000) {})
            Assigna(m, "missatgeSortirOKO", True)
            Assigna(m, "idio", "ca")
            Assigna(m, "msgErr", "")
            Assigna(m, "nomEx", "")
            m.con = con
            Assigna(m, "Rutina", New RutinesUtilitaris(con))
            Invoca(m, "InitializeComponent")
            ' What the constructor joins for its own events (Handles Me.Load and the like).
            For Each nom As String In {"Load", "FormClosing", "KeyDown"}
                Dim ev As Reflection.EventInfo = GetType(Form).GetEvent(nom)
                ev.AddEventHandler(m, [Delegate].CreateDelegate(ev.EventHandlerType, m, "MenuPral_" & nom))
            Next
            Return m
        End Function

        Public Function Submenu(ByVal m As MenuPral) As IEnumerable(Of Label)
            Return CType(Camp(m, "submen"), Label()).Where(Function(l) l IsNot Nothing AndAlso Not l.IsDisposed)
        End Function

        Public Function Escalar(ByVal con As UtilitatsBD, ByVal sql As String) As Object
            Return New MySql.Data.MySqlClient.MySqlCommand(sql, con.myCon).ExecuteScalar()
        End Function
    End Module

End Namespace
