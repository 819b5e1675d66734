Imports System.Reflection
Imports NUnit.Framework
Imports ClassesBd
Imports GlobalVars
Imports EntradaApunts

Namespace ProvesInfragistics

    ''' <summary>
    ''' The journal grid of the predefined-entries form, driven as the user does: the amount typed on
    ''' one line changes the grid's totals, and the form proposes the balancing amount on the next line.
    ''' </summary>
    <TestFixture>
    Public Class GraellaApuntsTests
        Private con As UtilitatsBD
        ''' <summary>
        ''' Answers message boxes while the form runs; started in Preparar and stopped in Netejar
        ''' before the forms are disposed, so no tick runs on forms being disposed.
        ''' </summary>
        Private WithEvents rellotge As New Timer With {.Interval = 100}

        <SetUp>
        Public Sub Preparar()
            con = New UtilitatsBD()
            ' Leftover rows of company 9061 from a failed run are removed before inserting.
            Esborra()
            ' The configuration names L as the free concept key and the concept row with key L
            ' supplies it; the moneda row has no column list, so it depends on the table's column
            ' order.
            For Each sql As String In {
                "Insert Into empreses (Codi_Empresa, Nom_Empresa) Values (9061, 'Empresa prova 9061')",
                "Insert Into configuracio (Multimoneda, IdEmpresa, ConcepteLliure, CentreCost, IniExercici, FiExercici, CompteGuany) Values (0, 9061, 'L', 0, '2025-01-01', '2025-12-31', 768)",
                "Insert Into exercicis (IdEmpresa, DataInici, DataFinal, EstatExercici, Tipus, NomExercici) Values (9061, '2025-01-01', '2025-12-31', 'Obert', 'Complert', '9061')",
                "Insert Into moneda Values (1, 'EUR', 'Euro', 1, Null, Null, 9061, '9061')",
                "Insert Into placompte (Compte, Designacio, CompteSuperior, Multi, IdEmpresa, NomExercici, NRT) Values " &
                "(5720001, 'Banc prova', 57, 0, 9061, '9061', Null), (6290001, 'Despeses', 62, 0, 9061, '9061', Null)",
                "Insert Into concepte (Clau, Concepte, Tipus, Compte, Venciment, Imports, IdEmpresa, NomExercici, IGIValor) Values ('L', '', 1, Null, 3, Null, 9061, '9061', Null)"}
                con.ExecutaInsert(sql)
            Next
            GV.GVIdEmpresa = 9061
            GV.GVNomExercici = "9061"
            ' GVDates falls inside the open year of exercise 9061.
            GV.GVDates = #6/15/2025#
            rellotge.Start()
        End Sub

        <TearDown>
        Public Sub Netejar()
            rellotge.Stop()
            ' ToList copies the forms because Dispose removes each one from Application.OpenForms.
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                f.Dispose()
            Next
            Esborra()
            con.TancaCon()
        End Sub

        Private Sub Esborra()
            ' opepredefi goes before the company's concepts and accounts, and empreses last.
            For Each t As String In {"opepredefi", "concepte", "placompte", "moneda", "exercicis", "configuracio"}
                con.ExecutaInsert("Delete From " & t & " Where IdEmpresa=9061")
            Next
            con.ExecutaInsert("Delete From empreses Where Codi_Empresa=9061")
        End Sub

        ''' <summary>Answers the message boxes the form may show.</summary>
        Private Sub rellotge_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles rellotge.Tick
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                If f.GetType().Name = "MessageBoxForm" Then f.DialogResult = DialogResult.Yes
            Next
        End Sub

        ''' <summary>
        ''' Types as a user would: it relies on the activated cell being in edit mode so
        ''' EditingControl is its editor, and ExitEditMode commits the text to the cell, firing the
        ''' form's handlers; DoEvents lets what they queue run.
        ''' </summary>
        Private Shared Sub Escriu(ByVal g As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal fila As Integer, ByVal columna As String, ByVal text As String)
            g.Focus()
            g.Rows(fila).Cells(columna).Activated = True
            g.EditingControl.Text = text
            g.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode)
            Application.DoEvents()
        End Sub

        <Test>
        Public Sub ImportDeLaLinia_ActualitzaElTotalIProposaLaContrapartida()
            Dim f As New OperacionsPredef()
            f.passarCon(con)
            f.Show()
            ' DoEvents lets the form finish loading before the grid is used.
            Application.DoEvents()
            Dim g = f.DGVEditable
            Escriu(g, 0, "Compte", "6290001")
            Escriu(g, 0, "Concepte", "Lloguer")
            ' 1.234,50 uses a comma for decimals and a dot for thousands; the assertion of 1234.5
            ' shows the grid parses it that way.
            Escriu(g, 0, "Debit", "1.234,50")
            Assert.AreEqual(1234.5D, CDec(g.Rows(0).Cells("Debit").Value), "debit")
            ' TotalDebitSumary is a non-public field of the form; with one line its total equals
            ' that line's debit.
            Assert.AreEqual(1234.5D, CDec(f.GetType().GetField("TotalDebitSumary", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)), "total")
            ' Going on to the next line's credit, the form proposes the amount that balances the entry.
            g.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.BelowCell)
            Escriu(g, 1, "Compte", "5720001")
            ' Activating the credit cell of the second line makes the form propose the amount:
            ' total debit 1234.5 minus total credit 0 gives 1234.5.
            g.Rows(1).Cells("Credit").Activated = True
            Application.DoEvents()
            Assert.AreEqual(1234.5D, CDec(g.Rows(1).Cells("Credit").Value))
        End Sub
    End Class

End Namespace
