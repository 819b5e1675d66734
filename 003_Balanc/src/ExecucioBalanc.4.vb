' Builds the equity-change statement (patrimoni net) and routes the form's view, print and export
' buttons. balancPatrimoniNet looks up the current year and the two before it. It calls
' donamImportCalculat once per pair of balance point and account group, filling a 5×9 array. It
' then opens the ECPN.xls template in Excel and writes labels and differences between balance
' points into fixed cells. preparaLlistat either runs that statement or the ordinary listing,
' sharing the form fields mostrarAnyAnt, BEncadenat and errorsMsg with the listing routines.
Imports ClassesBd.UtilitatsBD
Imports System.Reflection
Imports CrystalDecisions.CrystalReports.Engine
Imports MySql.Data.MySqlClient

Partial Public Class ExecucioBalanc
    Inherits System.Windows.Forms.Form

    Private Function donamImportCalculat(ByVal senteciaSQL As String, Optional ByVal nomExercici As String = Nothing) As Double

        donamImportCalculat = 0

        Dim dsAux As New DsAux
        Dim mDataAdapter As MySqlDataAdapter

        Try
            mDataAdapter = New MySqlDataAdapter(senteciaSQL, con.myCon)
            If nomExercici IsNot Nothing Then
                mDataAdapter.SelectCommand.Parameters.AddWithValue("@NomExercici", nomExercici)
            End If
            mDataAdapter.Fill(dsAux, "Aux1")
            ' If the query returns no row, the exception is caught and the value stays 0.
            ' A database error is reported to the user before the value is used.
            donamImportCalculat = CDbl(dsAux.Aux1.Rows(0).Item("Valor"))
        Catch ex As MySqlException
            ' The user is warned but the process continues. Any other exception, including an
            ' empty result set, is swallowed silently, and in both cases the result stays 0.
            MsgBox("Error al calcular un saldo; el valor es mostrarà com a 0. Detall tècnic: " & ex.Message, MsgBoxStyle.Exclamation)
        Catch ex As Exception
        End Try
        ' The query yields debit minus credit, so credit balances such as equity come out
        ' negative. Negating turns them positive: Debit 100 and Credit 500 give -400, returned as
        ' 400.
        donamImportCalculat = donamImportCalculat * -1
    End Function

    ''' <summary>
    ''' The whole statement is built from the major table of the current company, with one value per
    ''' balance point and account group. The values are written to an Excel sheet that is left open
    ''' and visible for the user.
    ''' </summary>
    Private Sub balancPatrimoniNet()
        Dim exercici_Anterior2, exercici_Anterior1, exercici_Actual As String

        exercici_Actual = GlobalVars.GV.GVNomExercici
        ' An empty name is treated below as a missing year, whose values are all 0.
        exercici_Anterior1 = donamNomExerciciAnterior(exercici_Actual)
        exercici_Anterior2 = donamNomExerciciAnterior(exercici_Anterior1)

        ' Each index is one equity group and becomes one sheet column: group n goes to column n+3,
        ' so group 0 goes to column 3 and group 8 to column 11. The conditions are OR-ed prefixes
        ' on Compte.
        Dim segonsCompte(8) As String
        segonsCompte(0) = "Compte LIKE '100%' OR Compte LIKE '101%' OR Compte LIKE '102%'" 'Capital social
        segonsCompte(1) = "Compte LIKE '110%'" 'reserves
        segonsCompte(2) = "Compte LIKE '116%'" 'rendes allotjades
        segonsCompte(3) = "Compte LIKE '112%' OR Compte LIKE '113%' OR Compte LIKE '114%' OR Compte LIKE '115%' OR Compte LIKE '119%'" 'resultats d'exercicis anteriors
        segonsCompte(4) = "Compte LIKE '108%' OR Compte LIKE '109%'" 'dividend a compte i altres instruments de patrimoni
        segonsCompte(5) = "Compte LIKE '120%' OR Compte LIKE '121%'" 'resultat del exercici
        segonsCompte(6) = "Compte LIKE '118%'" 'ajustment per canvi de valor
        segonsCompte(7) = "Compte LIKE '129%' OR Compte LIKE '6%' OR Compte LIKE '7%'" 'subvencions donacions i legats rebuts
        segonsCompte(8) = "Compte LIKE '557%'" 'accions propies a curt termini

        'results en POSITIU (sempre haurien de donar results negatius, si donen en positiu caldria fer un extorn -import en negatiu- en el compte corresponent)

        Dim exercicis(4, 8) As Double
        'recorrem els comptes
        Dim idx1 As Integer = 0
        Dim idx2 As Integer = 0
        Dim consultaMajor As String = ""
        Dim filtroExercici As String = ""
        Dim filtroAux As String = ""
        Dim nomExerciciFiltre As String = ""

        'exercicis
        For idx1 = 0 To 4
            'segons compte
            For idx2 = 0 To 8
                ' The rows are balance points. Row 0 is the closing of year X-2. Rows 1 and 2 are
                ' the opening and closing of X-1. Rows 3 and 4 are the opening and closing of the
                ' current year.
                Select Case idx1
                    Case 0
                        ' A missing year gives 0 and skips the query. Continue For here continues
                        ' the inner group loop.
                        If exercici_Anterior2 = "" Then
                            exercicis(idx1, idx2) = 0
                            Continue For
                        End If
                        filtroExercici = " AND NomExercici=@NomExercici "
                        nomExerciciFiltre = exercici_Anterior2
                    Case 1, 2
                        If exercici_Anterior1 = "" Then
                            exercicis(idx1, idx2) = 0
                            Continue For
                        End If
                        filtroExercici = " AND NomExercici=@NomExercici "
                        nomExerciciFiltre = exercici_Anterior1
                    Case Else
                        filtroExercici = " AND NomExercici=@NomExercici "
                        nomExerciciFiltre = exercici_Actual
                End Select


                ' The opening rows 1 and 3 only count entries with Operacio=0 or
                ' Usuari='Obertura'. The other rows count every entry of the year.
                If idx1 = 1 Or idx1 = 3 Then
                    filtroAux = " AND (Operacio=0 OR Usuari='Obertura') "
                Else
                    filtroAux = ""
                End If

                ' The group condition is wrapped in parentheses so its OR terms stay inside the
                ' company and year filters. Without them, "… AND Compte LIKE '100%' OR Compte LIKE
                ' '101%'" would match the 101 accounts of every company and year.
                exercicis(idx1, idx2) = donamImportCalculat("SELECT IFNULL(SUM(IFNULL(Debit,0))-SUM(IFNULL(Credit,0)),0) AS Valor FROM major WHERE IdEmpresa=" & GlobalVars.GV.GVIdEmpresa & _
                                                           filtroExercici & filtroAux & _
                                                           " AND (" & segonsCompte(idx2) & ")", nomExerciciFiltre)
            Next
        Next

        'obrim excel
        Dim librotrab As String = "ECPN.xls"
        Dim fulla As String = "ECPN"
        Dim appXLS As Object
        Dim obr As Object

        'creem l'objecte excel
        appXLS = CreateObject("Excel.Application")
        appXLS.Visible = True

        ' The template is read from the program folder and opened read-only (third argument), so
        ' the filled sheet must be saved under another name.
        obr = appXLS.Workbooks.Open(Rutina.donamRutaPrograma() & "\" & librotrab, Missing.Value, True)
        'seleccionem el libre de treball i la fulla
        Dim fu As Object
        fu = appXLS.Worksheets(fulla)

        ' These generic labels remain when a year is missing. Otherwise they are replaced by the
        ' real start or end dates of that year.
        Dim textNYm2, textNYm1, textNY, AjustatNYm1, AjustatNY As String
        textNYm2 = "Saldo 31/12/X-2"
        AjustatNYm1 = "Saldo ajustat a 01/01/X-1"
        textNYm1 = "Saldos a 31/12/X-1"
        AjustatNY = "Saldo ajustat a 01/01/X"
        textNY = "Saldos a 31/12/X"

        If exercici_Anterior2 <> "" Then textNYm2 = "Saldo " & donamDataFinal(exercici_Anterior2)


        If exercici_Anterior1 <> "" Then
            AjustatNYm1 = "Saldo ajustat a " & donamDataInicial(exercici_Anterior1)
            textNYm1 = "Saldos a " & donamDataFinal(exercici_Anterior1)
        End If

        If exercici_Actual <> "" Then
            AjustatNY = "Saldo ajustat a " & donamDataInicial(exercici_Actual)
            textNY = "Saldos a " & donamDataFinal(exercici_Actual)
        End If

        'i els volcats....
        With obr
            With fu
                'títols taules
                .Cells(2, 2) = textNYm2
                .Cells(5, 2) = AjustatNYm1
                .Cells(14, 2) = textNYm1
                .Cells(17, 2) = AjustatNY
                .Cells(25, 2) = textNY

                'saldos a 31/12/X-2
                .Cells(2, 3) = exercicis(0, 0)
                .Cells(2, 4) = exercicis(0, 1)
                .Cells(2, 5) = exercicis(0, 2)
                .Cells(2, 6) = exercicis(0, 3)
                .Cells(2, 7) = exercicis(0, 4)
                .Cells(2, 8) = exercicis(0, 5)
                .Cells(2, 9) = exercicis(0, 6)
                .Cells(2, 10) = exercicis(0, 7)
                .Cells(2, 11) = exercicis(0, 8)

                ' Row 4 holds the adjustment between the closing of X-2 and the opening of X-1.
                ' For example, capital of 1000 at closing and 1050 at opening writes 50.
                .Cells(4, 3) = exercicis(1, 0) - exercicis(0, 0)
                .Cells(4, 4) = exercicis(1, 1) - exercicis(0, 1)
                .Cells(4, 5) = exercicis(1, 2) - exercicis(0, 2)
                .Cells(4, 6) = exercicis(1, 3) - exercicis(0, 3)
                .Cells(4, 7) = exercicis(1, 4) - exercicis(0, 4)
                .Cells(4, 8) = exercicis(1, 5) - exercicis(0, 5)
                .Cells(4, 9) = exercicis(1, 6) - exercicis(0, 6)
                .Cells(4, 10) = exercicis(1, 7) - exercicis(0, 7)
                .Cells(4, 11) = exercicis(1, 8) - exercicis(0, 8)

                'primer cconcepte
                .Cells(6, 10) = exercicis(2, 7) - exercicis(1, 7)
                .Cells(6, 11) = exercicis(2, 8) - exercicis(1, 8)

                'segon concepte
                .Cells(7, 5) = exercicis(2, 2) - exercicis(1, 2)
                ' Each movement row receives closing minus opening of X-1 (row 2 minus row 1) only
                ' for the groups whose column it covers in the template.
                .Cells(7, 6) = exercicis(2, 3) - exercicis(1, 3)
                .Cells(7, 7) = exercicis(2, 4) - exercicis(1, 4)

                'tercer...
                .Cells(9, 8) = exercicis(2, 5) - exercicis(1, 5)


                ' Capital and reserves movements go to separate rows, 10 and 11. The value-change
                ' adjustment (group 6) shares row 11 in column 9.
                .Cells(10, 3) = exercicis(2, 0) - exercicis(1, 0) 'Capital social
                .Cells(11, 4) = exercicis(2, 1) - exercicis(1, 1) 'reserves
                .Cells(11, 9) = exercicis(2, 6) - exercicis(1, 6)
                ' Row 16 is the adjustment from the closing of X-1 to the opening of the current
                ' year, written for all nine groups.
                .Cells(16, 3) = exercicis(3, 0) - exercicis(2, 0) 'Capital social
                .Cells(16, 4) = exercicis(3, 1) - exercicis(2, 1) 'reserves
                .Cells(16, 5) = exercicis(3, 2) - exercicis(2, 2) 'rendes allotjades
                .Cells(16, 6) = exercicis(3, 3) - exercicis(2, 3) 'resultats d'exercicis anteriors
                .Cells(16, 7) = exercicis(3, 4) - exercicis(2, 4) 'dividend a compte i altres instruments de patrimoni
                .Cells(16, 8) = exercicis(3, 5) - exercicis(2, 5)
                .Cells(16, 9) = exercicis(3, 6) - exercicis(2, 6) 'ajustment per canvi de valor
                .Cells(16, 10) = exercicis(3, 7) - exercicis(2, 7) 'subvencions donacions i legats rebuts
                .Cells(16, 11) = exercicis(3, 8) - exercicis(2, 8) 'accions propies a curt termini
                ' Rows 18 to 23 repeat the X-1 movement layout for the current year as row 4 minus
                ' row 3. Each row is again offset by the template's fixed positions.
                .Cells(18, 10) = exercicis(4, 7) - exercicis(3, 7) 'subvencions donacions i legats rebuts 
                .Cells(18, 11) = exercicis(4, 8) - exercicis(3, 8) 'accions propies a curt termini
                .Cells(19, 5) = exercicis(4, 2) - exercicis(3, 2) 'rendes allotjades
                .Cells(19, 6) = exercicis(4, 3) - exercicis(3, 3) 'resultats d'exercicis anteriors
                .Cells(19, 7) = exercicis(4, 4) - exercicis(3, 4) 'dividend a compte i altres instruments de patrimoni
                .Cells(21, 8) = exercicis(4, 5) - exercicis(3, 5)
                .Cells(22, 3) = exercicis(4, 0) - exercicis(3, 0) 'Capital social
                .Cells(23, 4) = exercicis(4, 1) - exercicis(3, 1) 'reserves
                .Cells(23, 9) = exercicis(4, 6) - exercicis(3, 6)

            End With
        End With

        'tanquem tot el que hem obert
        appXLS = Nothing : obr = Nothing : fu = Nothing

    End Sub


    ''' <summary>
    ''' When RB10 is checked, the Excel statement runs directly, without the wait panel or error
    ''' collection. Otherwise the normal listing is produced in the mode given by tipus.
    ''' </summary>
    Private Sub preparaLlistat(ByVal tipus As tipusVIE)

        If RB10.Checked Then
            balancPatrimoniNet()
        Else

            Try
                ' The flag is set before visualitzaLlistat so that listing includes the previous
                ' year.
                mostrarAnyAnt = "s"
                pWait.Visible = True
                pWait.Refresh()
                visualitzaLlistat(tipus)
                If Not String.IsNullOrEmpty(TxtCadena.Text) Then
                    Try
                        ' A value of 0 produces only the main listing. Any other value also runs
                        ' ImprimirEncadenat. A failure in converting the text or in printing is
                        ' kept in errorsMsg rather than stopping the method.
                        BEncadenat = TxtCadena.Text
                        'fem llistat sense encadenats
                        If BEncadenat = 0 Then

                        Else
                            ImprimirEncadenat(tipus)
                        End If

                    Catch ex As Exception
                        errorsMsg = ex.Message
                    End Try
                End If

            Catch ex As Exception
                errorsMsg = ex.Message
            End Try

            ' Errors from either stage are reported together after both have run.
            If errorsMsg <> "" Then

                MsgBox("Error al generar el llistat. Detall tècnic: " & errorsMsg, MsgBoxStyle.Critical)

            End If

            ' The wait panel is hidden whether or not an error occurred.
            pWait.Visible = False
        End If
    End Sub

    Private Sub BtVisualitzar_Click(sender As System.Object, e As System.EventArgs)
        Call preparaLlistat(tipusVIE.vistaPrevia)
    End Sub

    Private Sub BtImprimir_Click(sender As System.Object, e As System.EventArgs)
        Call preparaLlistat(tipusVIE.impressio)
    End Sub

    Private Sub BtExportar_Click(sender As System.Object, e As System.EventArgs)
        ' The cost-centre option has its own Excel export and does not pass through
        ' preparaLlistat.
        If RBCentreCost.Checked Then
            exportExcelCentreCost()
        Else
            Call preparaLlistat(tipusVIE.exportacio)
        End If
    End Sub

    Private Sub BtAjudaBalanc_Click(sender As System.Object, e As System.EventArgs)
        ' The click is logged before the balance help list CBBalanc is shown.
        Log.Log.escriuLiniaLog("EXBAL", "BtAjudaBalanc_Click")
        CBBalanc.Visible = True
    End Sub

    Private Sub BRREfAjuda_Click(sender As Object, e As EventArgs)

        Log.Log.escriuLiniaLog("EXBAL", "BRREfAjuda_Click")

        ' The help text file is shown in a modal dialog, so the form waits until it is closed.
        Dim ajuda As New AjudaRef.ReferenciaAplicacio("ExecucioBalanc.rtf")

        ajuda.ShowDialog()

    End Sub
End Class
