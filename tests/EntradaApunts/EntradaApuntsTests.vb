Imports System.Reflection
Imports NUnit.Framework
Imports ClassesBd
Imports GlobalVars
Imports EntradaApunts

Namespace ProvesEntradaApunts

    ''' <summary>
    ''' Company 9005 with its exercise, currencies, chart and concepts; closes the message boxes the
    ''' forms show (keeping their text) and the modal dialogs through Accio.
    ''' </summary>
    Public Class Entorn
        Implements IDisposable

        Public ReadOnly con As New UtilitatsBD()
        Public ReadOnly Missatges As New List(Of String)
        Public Accio As Action(Of Form)
        Private WithEvents rellotge As New Timer With {.Interval = 100}

        Public Sub New()
            Esborra()
            For Each sql As String In {
                "Insert Into empreses (Codi_Empresa, Nom_Empresa) Values (9005, 'Empresa prova 9005')",
                "Insert Into usuaris Values (9005, 'Prova 9005', 'clau5', '2-Administrador', 'P5', 'Catala')",
                "Insert Into configuracio (Multimoneda, IdEmpresa, ConcepteLliure, CentreCost, IniExercici, FiExercici, CompteGuany) Values (0, 9005, 'L', 0, '2025-01-01', '2025-12-31', 768)",
                "Insert Into exercicis (IdEmpresa, DataInici, DataFinal, EstatExercici, Tipus, NomExercici) Values (9005, '2025-01-01', '2025-12-31', 'Obert', 'Complert', '9005')",
                "Insert Into moneda Values (1, 'EUR', 'Euro', 1, Null, Null, 9005, '9005'), (2, 'USD', 'Dolar', 0.5, Null, Null, 9005, '9005')",
                "Insert Into placompte (Compte, Designacio, CompteSuperior, Multi, IdEmpresa, NomExercici, NRT) Values (57, 'Tresoreria', 0, 0, 9005, '9005', Null), " &
                "(5720001, 'Banc prova', 57, 0, 9005, '9005', 'L-111111-A'), (4300001, 'Client prova', 43, 0, 9005, '9005', 'L-222222-B'), (6290001, 'Despeses', 62, 0, 9005, '9005', Null)",
                "Insert Into concepte (Clau, Concepte, Tipus, Compte, Venciment, Imports, IdEmpresa, NomExercici, IGIValor) Values " &
                "('L', '', 1, Null, 3, Null, 9005, '9005', Null), ('Q', 'Quota #', 1, '6290001', 3, 25, 9005, '9005', Null), ('I', 'IGI', 1, Null, 3, Null, 9005, '9005', 4.5)"}
                con.ExecutaInsert(sql)
            Next
            GV.GVIdEmpresa = 9005
            GV.GVIdUsuari = 9005
            GV.GVNomExercici = "9005"
            GV.GVDates = #6/15/2025#
            rellotge.Start()
        End Sub

        Public Sub Esborra()
            For Each t As String In {"major", "opepredefi", "marcaopepredefi", "venciment", "fitxersoperacions", "concepte", "placompte", "moneda", "exercicis", "configuracio"}
                con.ExecutaInsert("Delete From " & t & " Where IdEmpresa=9005")
            Next
            con.ExecutaInsert("Delete From usuaris Where Codi_Usuari=9005")
            con.ExecutaInsert("Delete From empreses Where Codi_Empresa=9005")
        End Sub

        Private Sub rellotge_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles rellotge.Tick
            Dim obertes(Application.OpenForms.Count - 1) As Form
            CType(Application.OpenForms, ICollection).CopyTo(obertes, 0)
            For Each f As Form In obertes
                If f.GetType().Name = "MessageBoxForm" Then
                    Missatges.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                    f.DialogResult = DialogResult.Yes
                ElseIf f.Modal AndAlso Accio IsNot Nothing Then
                    Accio(f)
                End If
            Next
        End Sub

        Public Function Valor(ByVal sql As String) As Object
            Dim cmd As New MySql.Data.MySqlClient.MySqlCommand(sql, con.myCon)
            Return cmd.ExecuteScalar()
        End Function

        Public Function Invoca(ByVal obj As Object, ByVal nom As String, ParamArray args As Object()) As Object
            Return obj.GetType().GetMethod(nom, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(obj, args)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            rellotge.Stop()
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                f.Dispose()
            Next
            Esborra()
            con.TancaCon()
        End Sub
    End Class

    ''' <summary>
    ''' Types text into a cell of an entry grid the way the user does: activate, edit, commit.
    ''' </summary>
    Public Module Graella
        Public Sub Escriu(ByVal g As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal fila As Integer, ByVal columna As String, ByVal text As String)
            g.Focus()
            g.Rows(fila).Cells(columna).Activated = True
            g.BeginEdit(True)
            g.EditingControl.Text = text
            g.EndEdit()
            Application.DoEvents()
        End Sub
    End Module

    <TestFixture>
    Public Class EntradaDadesTests
        Private e As Entorn
        Private f As EntradaDades

        <SetUp>
        Public Sub Preparar()
            e = New Entorn()
            f = New EntradaDades()
            f.passarCon(e.con)
            f.Show()
            Application.DoEvents()
        End Sub

        <TearDown>
        Public Sub Netejar()
            e.Dispose()
        End Sub

        Private Sub Linia(ByVal fila As Integer, ByVal compte As String, ByVal concepte As String, ByVal debit As String, ByVal credit As String)
            Escriu(f.DGVEditable, fila, "Compte", compte)
            Escriu(f.DGVEditable, fila, "Concepte", concepte)
            If debit <> "" Then Escriu(f.DGVEditable, fila, "Debit", debit)
            If credit <> "" Then Escriu(f.DGVEditable, fila, "Credit", credit)
        End Sub

        <Test>
        Public Sub Operacio_QuadradaEsDesaAlDiari()
            Assert.AreEqual("1", f.TxtOp.Text)
            Linia(0, "5720001", "Cobrament factura 12", "100,50", "")
            Linia(1, "4300001", "Cobrament factura 12", "", "100,50")
            f.TBTGuardar.PerformClick()
            Assert.AreEqual(2L, CLng(e.Valor("Select count(*) From major Where IdEmpresa=9005 And Operacio=1 And EstatOperacio='Diari' And Dates='15/06/2025'")))
            Assert.AreEqual(0.0, CDbl(e.Valor("Select Sum(IfNull(Debit,0)-IfNull(Credit,0)) From major Where IdEmpresa=9005 And Operacio=1")))
            Assert.AreEqual("Client prova", e.Valor("Select DescCompte From major Where IdEmpresa=9005 And Compte='4300001'"))
            Assert.AreEqual("2", f.TxtOp.Text)
        End Sub

        <Test>
        Public Sub Operacio_DescuadradaQuedaEsborrany()
            Linia(0, "5720001", "Pagament", "", "80")
            Linia(1, "6290001", "Pagament", "70", "")
            f.TBTGuardar.PerformClick()
            Assert.AreEqual(2L, CLng(e.Valor("Select count(*) From major Where IdEmpresa=9005 And Operacio=1 And EstatOperacio='Esborrany'")))
            Assert.IsTrue(e.Missatges.Exists(Function(m) m.Contains("no quadra")))
        End Sub
    End Class

End Namespace
