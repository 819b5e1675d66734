' Defines, saves and deletes balance-sheet definitions for the current company and exercise. When
' the form is shown it loads the company's reference tables into DsGral, and it keeps one working
' row in DsGral.Balanc that the option buttons write type codes into. New builds the form, then
' passarCon attaches the connection and shows it. The Shown handler needs both con and Rutina, so
' passarCon must run before the form is displayed. natejaTot is called after every save, delete,
' view, print and export action.
Imports MySql.Data.MySqlClient
Imports GlobalVars.GV
Partial Public Class CreacioBalanc
    Inherits System.Windows.Forms.Form

    ' ======================================
    '   declaracio de variables generals
    ' ======================================
    Dim Sql As String = ""                          ' sentencia sql
    Public SqlOk As String = ""                         ' Sentencia sql definitiva
    Dim txttemp1 As String = ""
    Dim txttemp2 As String = ""
    ''' <summary>
    ''' Runs the parameterless constructor first, so InitializeComponent and afegirFila are done
    ''' before the connection is attached and the form is shown.
    ''' </summary>
    Public Sub New(ByVal connectar As ClassesBd.UtilitatsBD)
        Call Me.New()
        passarCon(connectar)
    End Sub
    Public Sub New()

        ' Aquesta crida és obligada pel dissenyador.
        InitializeComponent()

        ' Afegiu el codi d'inicialització després de la crida a InitializeComponent().
        afegirFila()
    End Sub
    ''' <summary>
    ''' con and Rutina must both be set before Show, because Show raises Shown, which reads the
    ''' company name through con and checks for an exercise through Rutina.
    ''' </summary>
    Public Sub passarCon(ByVal connectar As ClassesBd.UtilitatsBD)
        con = connectar
        Rutina = New ClassesBd.RutinesUtilitaris(connectar)

        Me.Show()
    End Sub



    Private Sub CreacioBalanc_FormClosing(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    ''' <summary>
    ''' Only Ctrl+S (guardar) and Ctrl+N (natejaTot) are handled; every other key combination is
    ''' ignored.
    ''' </summary>
    Private Sub CreacioBalanc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control Then
            If e.KeyCode = Keys.S Then
                guardar()
            ElseIf e.KeyCode = Keys.N Then
                natejaTot()
            End If
        End If
    End Sub

    ''' <summary>
    ''' If there is no exercise, the form closes before any table is loaded.
    ''' </summary>
    Private Sub CreacioBalanc_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Text = Me.Text & " - " & con.getNomEmpresa
        If Not Rutina.HiHaExercici Then
            MsgBox("No hi ha Exercicis.")
            Me.Close()
            Exit Sub
        End If
        IdEmpresa = GVIdEmpresa
        ' omplirDs can close the form when a core table is empty. Closing a shown modeless form
        ' disposes it, so the IsDisposed check stops afegirFila and the combo resets from touching
        ' a dead form.
        omplirDs()
        If Me.IsDisposed Then Exit Sub
        afegirFila()
        Me.CBBalancEncadenat.SelectedIndex = -1
        Me.TxtCadena.Text = ""
        Me.CbBalanc.SelectedIndex = -1
    End Sub
    ''' <summary>
    ''' iguals starts True and becomes False when concepts, configuration, cost centres (only if
    ''' enabled), chart of accounts or currencies return zero rows. Diari and balanc may be empty
    ''' without effect. Constraints are turned off so that filling tables one by one cannot throw on
    ''' relations.
    ''' </summary>
    Private Sub omplirDs()
        Dim iguals As Boolean = True
        DsGral.EnforceConstraints = False
        DsGral.Conceptes.Clear()
        dt = New MySqlDataAdapter("Select * From concepte Where NomExercici=@NomExercici And IdEmpresa=" & IdEmpresa, con.myCon)
        dt.SelectCommand.Parameters.AddWithValue("@NomExercici", GVNomExercici)
        If dt.Fill(DsGral, "Conceptes") = 0 Then
            iguals = False
        End If
        DsGral.Configuracio.Clear()
        dt = New MySqlDataAdapter("Select * From configuracio Where IdEmpresa=" & IdEmpresa, con.myCon)
        If dt.Fill(DsGral, "Configuracio") = 0 Then
            iguals = False
        End If
        If OkCCost() Then
            DsGral.CentreCostos.Clear()
            dt = New MySqlDataAdapter("Select * From centrecostos Where IdEmpresa=" & IdEmpresa & " ORDER BY Codi ASC", con.myCon)
            If dt.Fill(DsGral, "CentreCostos") = 0 Then
                iguals = False
            Else
                Try
                    ' Appends a "Sense centre de cost" row with code 99999 to the loaded cost
                    ' centres; any failure while adding it is swallowed.
                    DsGral.CentreCostos.Rows.Add(Nothing, 99999, "Sense centre de cost", GVIdEmpresa)
                Catch ex As Exception

                End Try
            End If
            LCCost.Visible = True
            CbCentreCost.Visible = True
            RBCentreCost.Visible = True
            CbCentreCost.SelectedIndex = -1
        Else
            LCCost.Visible = False
            CbCentreCost.Visible = False
            RBCentreCost.Visible = False
        End If
        DsGral.Placompte.Clear()
        dt = New MySqlDataAdapter("Select * From placompte Where NomExercici=@NomExercici and idEmpresa=" & IdEmpresa, con.myCon)
        dt.SelectCommand.Parameters.AddWithValue("@NomExercici", GVNomExercici)
        If dt.Fill(DsGral, "PlaCompte") = 0 Then
            iguals = False
        End If
        DsGral.Divises.Clear()
        dt = New MySqlDataAdapter("Select * From moneda Where NomExercici=@NomExercici And IdEmpresa=" & IdEmpresa, con.myCon)
        dt.SelectCommand.Parameters.AddWithValue("@NomExercici", GVNomExercici)
        If dt.Fill(DsGral, "Divises") = 0 Then
            iguals = False
        End If
        DsGral.Diari.Clear()
        dt = New MySqlDataAdapter("Select * From diari Where IdEmpresa=" & IdEmpresa, con.myCon)
        dt.Fill(DsGral, "Diari")


        ' The same balanc query fills two tables, DsGral.Balanc1 and DataSetGral.Balanc.
        DsGral.Balanc1.Clear()
        dt = New MySqlDataAdapter("Select * From balanc Where IdEmpresa=" & IdEmpresa & " ORDER BY Balanc", con.myCon)
        dt.Fill(DsGral, "Balanc1")
        DataSetGral.Balanc.Clear()
        dt = New MySqlDataAdapter("Select * From balanc Where IdEmpresa=" & IdEmpresa & " ORDER BY Balanc", con.myCon)
        dt.Fill(DataSetGral, "Balanc")
        If Not iguals Then
            MsgBox("Falta inicialitzar fitxers principals per a l'empresa actual.")
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' OmplirTemporal first checks, in a throwaway dataset, whether the query returns rows. If it
    ''' does, Balanc is cleared and refilled through DTB, whose command builder (SetAllValues False)
    ''' writes only changed columns on update. With two or more rows, row 0 is removed, so 2 rows
    ''' leave 1. With exactly one row, IdEmpresa is set to GVIdEmpresa. With none, Rows(0) throws
    ''' IndexOutOfRangeException and the method exits before tractarBools. If the check finds no
    ''' rows, Balanc is not cleared and the fill adds nothing.
    ''' </summary>
    Public Sub omplirBalanc(ByVal consulta As String)
        Try
            If OmplirTemporal(consulta) = True Then
                DsGral.Balanc.Clear()
                DTB = New MySqlDataAdapter(consulta, con.myCon)
                cb = New MySqlCommandBuilder(DTB)
                cb.SetAllValues = False
                Try
                    DTB.Fill(DsGral, "Balanc")
                Catch ex As Exception
                End Try
                If DsGral.Balanc.Rows.Count > 1 Then
                    DsGral.Balanc.Rows.RemoveAt(0)
                Else
                    Try
                        DsGral.Balanc.Rows(0).Item("IdEmpresa") = GVIdEmpresa
                        DsGral.Balanc.Rows(0).EndEdit()
                    Catch ex As IndexOutOfRangeException
                        Exit Sub
                    End Try
                End If
                tractarBools()
                PosarEncadenat()
            Else
                DTB = New MySqlDataAdapter(consulta, con.myCon)
                cb = New MySqlCommandBuilder(DTB)
                cb.SetAllValues = False
                Try
                    DTB.Fill(DsGral, "Balanc")
                Catch ex As Exception

                End Try
                tractarBools()
                PosarEncadenat()
            End If
        Catch ex As MySqlException
            ' Any MySqlException still lets tractarBools run on whatever Balanc holds.
            tractarBools()
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the query yields at least one row. A MySqlException gives False;
    ''' other exceptions reach the caller.
    ''' </summary>
    Public Function OmplirTemporal(ByVal Consulta As String) As Boolean
        Dim DsTaula As New DsGeneral

        DsTaula.Balanc.Clear()
        Try
            Dim DtTaula As New MySqlDataAdapter(Consulta, con.myCon)
            If DtTaula.Fill(DsTaula, "Balanc") > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As MySqlException
            Return False
        End Try
    End Function
    Private Sub TbtNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbtNou.Click
        natejaTot()
    End Sub


    Private Sub BTGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTGuardar.Click, TBTGuardar.Click
        guardar()
    End Sub
    ''' <summary>
    ''' Spaces are stripped before the emptiness test, so a name of "   " counts as missing. Both
    ''' account bounds must be filled before GuardaActuaDel runs. natejaTot runs whether or not the
    ''' checks pass.
    ''' </summary>
    Private Sub guardar()
        If Not String.IsNullOrEmpty(txtNom.Text.Replace(" ", "")) Then
            If Not String.IsNullOrEmpty(TxtCompteMin.Text.Replace(" ", "")) And Not String.IsNullOrEmpty(TxtCompteMax.Text.Replace(" ", "")) Then
                GuardaActuaDel()
            Else
                MsgBox("Falten comptes.")
            End If
        Else
            MsgBox("Falta el nom del balanç")
        End If
        natejaTot()
    End Sub

    ''' <summary>
    ''' Does nothing when the name box is empty. Otherwise it marks the working row as deleted, so
    ''' GuardaActuaDel receives a pending deletion.
    ''' </summary>
    Private Sub TbtBorrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbtBorrar.Click
        If txtNom.Text = "" Then Exit Sub
        If DsGral.Balanc.Rows.Count > 0 Then DsGral.Balanc.Rows(0).Delete()
        GuardaActuaDel()
        natejaTot()
    End Sub

    Private Sub BtAjuda1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtAjuda1.Click
        ajudacompteMin()
    End Sub

    Private Sub BTAjuda2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTAjuda2.Click
        ajudacompteMax()
    End Sub

    ''' <summary>
    ''' Visualitzar, Imprimir and Exportar are each followed by natejaTot.
    ''' </summary>
    Private Sub BtVisualitzar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtVisualitzar.Click, TBTVisualitzar.Click
        Visualitzar()
        natejaTot()
    End Sub

    Private Sub BtImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtImprimir.Click, TBTImprimir.Click
        Imprimir()
        natejaTot()
    End Sub

    Private Sub BtExportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtExportar.Click, TBTExportar.Click
        Exportar()
        natejaTot()
    End Sub

    ''' <summary>
    ''' Every option handler calls afegirFila before writing, so that Rows(0) exists. CheckedChanged
    ''' fires both for the button losing its check and for the one gaining it, so only the newly
    ''' checked button writes its code. The code goes both into the row and into the matching field.
    ''' RdMov, RdSal and RdTots set Tipus2 to 1, 2 and 3.
    ''' </summary>
    Private Sub RdTots_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdTots.CheckedChanged
        afegirFila()
        If RdTots.Checked Then
            DsGral.Balanc.Rows(0).Item("Tipus2") = 3
            Tipus2 = 3
        End If
    End Sub

    Private Sub RdSal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdSal.CheckedChanged
        afegirFila()
        If RdSal.Checked Then
            DsGral.Balanc.Rows(0).Item("Tipus2") = 2
            Tipus2 = 2
        End If
    End Sub

    Private Sub RdMov_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdMov.CheckedChanged
        afegirFila()
        If RdMov.Checked Then
            DsGral.Balanc.Rows(0).Item("Tipus2") = 1
            Tipus2 = 1
        End If
    End Sub

    ''' <summary>
    ''' RdDiv, RdConsolidat and RdAmbdos set Tipus3 to 1, 2 and 3 in the same way.
    ''' </summary>
    Private Sub RdAmbdos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdAmbdos.CheckedChanged
        afegirFila()
        If RdAmbdos.Checked Then
            DsGral.Balanc.Rows(0).Item("Tipus3") = 3
            Tipus3 = 3
        End If
    End Sub

    Private Sub RdConsolidat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdConsolidat.CheckedChanged
        afegirFila()
        If RdConsolidat.Checked Then
            DsGral.Balanc.Rows(0).Item("Tipus3") = 2
            Tipus3 = 2
        End If
    End Sub

    Private Sub RdDiv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdDiv.CheckedChanged
        afegirFila()
        If RdDiv.Checked Then
            DsGral.Balanc.Rows(0).Item("Tipus3") = 1
            Tipus3 = 1
        End If
    End Sub

    ''' <summary>
    ''' Tipus4 takes 2 from RdCumSal and 17 from RdCumSalOb.
    ''' </summary>
    Private Sub RdCumSal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdCumSal.CheckedChanged
        afegirFila()
        If RdCumSal.Checked Then
            DsGral.Balanc.Rows(0).Item("Tipus4") = 2
            Tipus4 = 2
        End If
    End Sub
    Private Sub RdCumSalOb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdCumSalOb.CheckedChanged
        afegirFila()
        If RdCumSalOb.Checked Then
            DsGral.Balanc.Rows(0).Item("Tipus4") = 17
            Tipus4 = 17
        End If
    End Sub
End Class
