' Each time a grid row becomes active, this code decides which columns of DGVEditable the user may
' edit, fills in a missing currency and then calls mostraResumIGI. The handler runs a fixed series
' of passes over the same column-level CellActivation settings, so each later pass overrides the
' earlier ones. The passes run in this order: the Conciliat check, then the exercise state from
' Rutines.EstatExerciciTrueFalse with the row's EstatOperacio, then the Clau check, and last the
' BlocFila check on the row's Dates. BlocFila reads the periodes table for the company and
' exercise taken from GV and reports whether a date falls inside that period.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.ComponentModel
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win.UltraWinEditors
Imports MySql.Data.MySqlClient
Imports ClassesBd
Imports GlobalVars
Imports DataSetGeneral

Partial Public Class EntradaDades
    Inherits System.Windows.Forms.Form

    'les de les dates amb alertes de sortida, fem que reculi al dia abanes d'iniciarse l'exercici

    Private Sub DGVEditable_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVEditable.AfterRowActivate
        ' The date picker is reset to the date part of FechaTemp on every row change; a failure
        ' here is ignored so the rest of the handler still runs.
        Try
            DtFecha.Value = FechaTemp.Date
        Catch ex As Exception

        End Try

        'modif aferent a les monedes, si es ldiva cal que sigui editable, i que surti llebert Debut
        Try
            ' When LdivA and LDivB show the same text, Tab skips the Moneda cell; otherwise Tab
            ' stops on it. In both branches a Moneda that is DBNull or empty is given LdivA's
            ' text, so the row leaves this step with a currency.
            If LdivA.Text = LDivB.Text Then
                DGVEditable.ActiveRow.Cells("Moneda").TabStop = DefaultableBoolean.False

                ' With TxtOp read-only, Moneda is overwritten with LdivA even when it already
                ' holds a different currency.
                If TxtOp.ReadOnly = True Then
                    DGVEditable.ActiveRow.Cells("Moneda").Value = LdivA.Text


                ElseIf DGVEditable.ActiveRow.Cells("Moneda").Value Is DBNull.Value Then
                    DGVEditable.ActiveRow.Cells("Moneda").Value = LdivA.Text


                ElseIf String.IsNullOrEmpty(DGVEditable.ActiveRow.Cells("Moneda").Value) Then

                    DGVEditable.ActiveRow.Cells("Moneda").Value = LdivA.Text

                End If

            Else

                DGVEditable.ActiveRow.Cells("Moneda").TabStop = DefaultableBoolean.True

                If DGVEditable.ActiveRow.Cells("Moneda").Value Is DBNull.Value Then
                    DGVEditable.ActiveRow.Cells("Moneda").Value = LdivA.Text

                ElseIf String.IsNullOrEmpty(DGVEditable.ActiveRow.Cells("Moneda").Value) Then

                    DGVEditable.ActiveRow.Cells("Moneda").Value = LdivA.Text
                End If

            End If

            'aquest if es millor que estigui abans que els altres Debit i credit, ja que sino fem aixó es buiden les cel·les del rowActive tancades !!

            If DGVEditable.ActiveRow.Cells("Conciliat").Value IsNot DBNull.Value Then

                ' CellActivation is set on the Column, not on the cell, so it applies to that
                ' column in every row and has to be recomputed on each activation. A non-empty
                ' Conciliat locks Credit, Debit and Compte.
                If Not String.IsNullOrEmpty(DGVEditable.ActiveRow.Cells("Conciliat").Value) Then

                    DGVEditable.ActiveRow.Cells("Credit").Column.CellActivation = Activation.NoEdit
                    DGVEditable.ActiveRow.Cells("Debit").Column.CellActivation = Activation.NoEdit
                    DGVEditable.ActiveRow.Cells("Compte").Column.CellActivation = Activation.NoEdit
                Else
                    DGVEditable.ActiveRow.Cells("Credit").Column.CellActivation = Activation.AllowEdit
                    DGVEditable.ActiveRow.Cells("Debit").Column.CellActivation = Activation.AllowEdit
                    DGVEditable.ActiveRow.Cells("Compte").Column.CellActivation = Activation.AllowEdit
                End If
            Else
                DGVEditable.ActiveRow.Cells("Credit").Column.CellActivation = Activation.AllowEdit
                DGVEditable.ActiveRow.Cells("Debit").Column.CellActivation = Activation.AllowEdit
                DGVEditable.ActiveRow.Cells("Compte").Column.CellActivation = Activation.AllowEdit
            End If


            ' When EstatExerciciTrueFalse returns False, every listed column becomes NoEdit
            ' whatever the row holds. When it returns True, the row's EstatOperacio picks one of
            ' the three branches below.
            Dim resultats As Boolean = Rutines.EstatExerciciTrueFalse()
            If resultats Then
                ' An empty EstatOperacio opens every column, then a filled Conciliat locks the
                ' amounts and the account again.
                If DGVEditable.ActiveRow.Cells("EstatOperacio").Value Is DBNull.Value Then

                    Try
                        DGVEditable.ActiveRow.Cells("Clau").Column.CellActivation = Activation.AllowEdit
                        DGVEditable.ActiveRow.Cells("Concepte").Column.CellActivation = Activation.AllowEdit
                        DGVEditable.ActiveRow.Cells("Compte").Column.CellActivation = Activation.AllowEdit
                        DGVEditable.ActiveRow.Cells("DescCompte").Column.CellActivation = Activation.AllowEdit

                        DGVEditable.ActiveRow.Cells("Moneda").Column.CellActivation = Activation.AllowEdit

                        DGVEditable.ActiveRow.Cells("CentreCost").Column.CellActivation = Activation.AllowEdit
                        DGVEditable.ActiveRow.Cells("Debit").Column.CellActivation = Activation.AllowEdit
                        DGVEditable.ActiveRow.Cells("Credit").Column.CellActivation = Activation.AllowEdit
                        DGVEditable.ActiveRow.Cells("Venciment").Column.CellActivation = Activation.AllowEdit
                        DGVEditable.ActiveRow.Cells("Conciliat").Column.CellActivation = Activation.AllowEdit

                    Catch ex As Exception

                    End Try

                    ' DBNull is tested first with AndAlso, so IsNullOrEmpty only ever sees a real
                    ' value.
                    If DGVEditable.ActiveRow.Cells("Conciliat").Value IsNot DBNull.Value AndAlso Not String.IsNullOrEmpty(DGVEditable.ActiveRow.Cells("Conciliat").Value) Then
                        DGVEditable.ActiveRow.Cells("Credit").Column.CellActivation = Activation.NoEdit
                        DGVEditable.ActiveRow.Cells("Debit").Column.CellActivation = Activation.NoEdit
                        DGVEditable.ActiveRow.Cells("Compte").Column.CellActivation = Activation.NoEdit
                    End If

                ElseIf DGVEditable.ActiveRow.Cells("EstatOperacio").Value = "Tancat" Then
                    ' Only the exact text Tancat reaches this branch and locks all ten columns.
                    ' Any other non-null EstatOperacio falls to the Else, which behaves like the
                    ' DBNull case.
                    Try
                        DGVEditable.ActiveRow.Cells("Clau").Column.CellActivation = Activation.NoEdit
                        DGVEditable.ActiveRow.Cells("Concepte").Column.CellActivation = Activation.NoEdit
                        DGVEditable.ActiveRow.Cells("Compte").Column.CellActivation = Activation.NoEdit
                        DGVEditable.ActiveRow.Cells("DescCompte").Column.CellActivation = Activation.NoEdit

                        DGVEditable.ActiveRow.Cells("Moneda").Column.CellActivation = Activation.NoEdit

                        DGVEditable.ActiveRow.Cells("CentreCost").Column.CellActivation = Activation.NoEdit 'Eliminem la posibilitat
                        DGVEditable.ActiveRow.Cells("Debit").Column.CellActivation = Activation.NoEdit 'Eliminem la posibilitat
                        DGVEditable.ActiveRow.Cells("Credit").Column.CellActivation = Activation.NoEdit
                        DGVEditable.ActiveRow.Cells("Venciment").Column.CellActivation = Activation.NoEdit
                        DGVEditable.ActiveRow.Cells("Conciliat").Column.CellActivation = Activation.NoEdit

                    Catch ex As Exception

                    End Try

                Else
                    ' This opens the columns and relocks them on Conciliat the same way as the
                    ' DBNull branch, only written as nested checks.
                    Try
                        DGVEditable.ActiveRow.Cells("Clau").Column.CellActivation = Activation.AllowEdit
                        DGVEditable.ActiveRow.Cells("Concepte").Column.CellActivation = Activation.AllowEdit
                        DGVEditable.ActiveRow.Cells("Compte").Column.CellActivation = Activation.AllowEdit
                        DGVEditable.ActiveRow.Cells("DescCompte").Column.CellActivation = Activation.AllowEdit

                        DGVEditable.ActiveRow.Cells("Moneda").Column.CellActivation = Activation.AllowEdit

                        DGVEditable.ActiveRow.Cells("CentreCost").Column.CellActivation = Activation.AllowEdit
                        DGVEditable.ActiveRow.Cells("Debit").Column.CellActivation = Activation.AllowEdit
                        DGVEditable.ActiveRow.Cells("Credit").Column.CellActivation = Activation.AllowEdit
                        DGVEditable.ActiveRow.Cells("Venciment").Column.CellActivation = Activation.AllowEdit
                        DGVEditable.ActiveRow.Cells("Conciliat").Column.CellActivation = Activation.AllowEdit

                    Catch ex As Exception

                    End Try

                    If DGVEditable.ActiveRow.Cells("Conciliat").Value IsNot DBNull.Value Then

                        If Not String.IsNullOrEmpty(DGVEditable.ActiveRow.Cells("Conciliat").Value) Then
                            DGVEditable.ActiveRow.Cells("Credit").Column.CellActivation = Activation.NoEdit
                            DGVEditable.ActiveRow.Cells("Debit").Column.CellActivation = Activation.NoEdit
                            DGVEditable.ActiveRow.Cells("Compte").Column.CellActivation = Activation.NoEdit
                        Else
                            DGVEditable.ActiveRow.Cells("Credit").Column.CellActivation = Activation.AllowEdit
                            DGVEditable.ActiveRow.Cells("Debit").Column.CellActivation = Activation.AllowEdit
                            DGVEditable.ActiveRow.Cells("Compte").Column.CellActivation = Activation.AllowEdit
                        End If

                    Else
                        DGVEditable.ActiveRow.Cells("Credit").Column.CellActivation = Activation.AllowEdit
                        DGVEditable.ActiveRow.Cells("Debit").Column.CellActivation = Activation.AllowEdit
                        DGVEditable.ActiveRow.Cells("Compte").Column.CellActivation = Activation.AllowEdit
                    End If


                End If
            Else
                ' EstatExerciciTrueFalse returned False, so all ten columns, CentreCost included,
                ' become read-only.
                Try
                    DGVEditable.ActiveRow.Cells("Clau").Column.CellActivation = Activation.NoEdit
                    DGVEditable.ActiveRow.Cells("Concepte").Column.CellActivation = Activation.NoEdit
                    DGVEditable.ActiveRow.Cells("Compte").Column.CellActivation = Activation.NoEdit
                    DGVEditable.ActiveRow.Cells("DescCompte").Column.CellActivation = Activation.NoEdit

                    DGVEditable.ActiveRow.Cells("Moneda").Column.CellActivation = Activation.NoEdit

                    DGVEditable.ActiveRow.Cells("Debit").Column.CellActivation = Activation.NoEdit 'Eliminem la posibilitat
                    DGVEditable.ActiveRow.Cells("Credit").Column.CellActivation = Activation.NoEdit
                    DGVEditable.ActiveRow.Cells("Venciment").Column.CellActivation = Activation.NoEdit
                    DGVEditable.ActiveRow.Cells("Conciliat").Column.CellActivation = Activation.NoEdit

                    DGVEditable.ActiveRow.Cells("CentreCost").Column.CellActivation = Activation.NoEdit
                Catch ex As Exception

                End Try
            End If

            'Cridem el mètode BlocFila per bloquejar les files que NO es toquin (~06/09/2012)
            Try
                ' ToLower makes the match case-insensitive, so TM, Tm or cm all lock the row. This
                ' sets the row's own Activation, unlike the column settings above. A DBNull Clau
                ' becomes an empty string and leaves the row alone, and any failure is swallowed
                ' so the later checks still run.
                Dim valor = DGVEditable.ActiveRow.Cells("Clau").Value.ToString.ToLower()
                If valor = "tm" Or valor = "cm" Then

                    DGVEditable.ActiveRow.Activation = Activation.NoEdit

                End If
            Catch ex As Exception

            End Try


            Try


                ' The Dates value is passed to BlocFila as a Date by implicit conversion. A value
                ' that cannot convert throws, and the exception is swallowed here, so the earlier
                ' settings stay in force.
                If Not DGVEditable.ActiveRow.Cells("Dates").Value Is DBNull.Value Then

                    ' This pass runs last, so when BlocFila returns True it overrides every
                    ' earlier pass: all ten columns and the row itself become NoEdit. It queries
                    ' the database on every row activation that has a Dates value.
                    If BlocFila(DGVEditable.ActiveRow.Cells("Dates").Value) Then
                        DGVEditable.ActiveRow.Cells("Clau").Column.CellActivation = Activation.NoEdit
                        DGVEditable.ActiveRow.Cells("Concepte").Column.CellActivation = Activation.NoEdit
                        DGVEditable.ActiveRow.Cells("Compte").Column.CellActivation = Activation.NoEdit
                        DGVEditable.ActiveRow.Cells("DescCompte").Column.CellActivation = Activation.NoEdit

                        DGVEditable.ActiveRow.Cells("Moneda").Column.CellActivation = Activation.NoEdit

                        DGVEditable.ActiveRow.Cells("Debit").Column.CellActivation = Activation.NoEdit
                        DGVEditable.ActiveRow.Cells("Credit").Column.CellActivation = Activation.NoEdit
                        DGVEditable.ActiveRow.Cells("Venciment").Column.CellActivation = Activation.NoEdit
                        DGVEditable.ActiveRow.Cells("Conciliat").Column.CellActivation = Activation.NoEdit
                        DGVEditable.ActiveRow.Cells("CentreCost").Column.CellActivation = Activation.NoEdit

                        DGVEditable.ActiveRow.Activation = Activation.NoEdit
                    End If

                End If

            Catch ex As Exception

            End Try


            ' This line is reached only if nothing above escaped its inner handlers. An exception
            ' in the currency or Conciliat steps, such as ActiveRow being Nothing, jumps to the
            ' outer Catch and skips this refresh.
            mostraResumIGI() 'Actualitzem el resum de l'IGI

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Returns True when d lies between DataInici and DataFinal, both ends included, of the first
    ''' periodes row for GV.GVIdEmpresa and GV.GVNomExercici. A d equal to DataFinal gives True and
    ''' the following day gives False. No matching row, or any failure in the query or in CDate,
    ''' gives False.
    ''' </summary>
    Private Function BlocFila(ByVal d As Date) As Boolean 'Passo la data del registre activat


        Dim dsPeriode As New DatasetGral
        Dim da As MySqlDataAdapter

        Try
            'tinc la data de l'exercici, he de veure si la fecha que m'han posat
            'Està dins les dates de l'exercici

            da = New MySqlDataAdapter("Select * from periodes where idempresa=@idempresa AND NomExercici=@nomexercici", con.myCon)
            ' The company id and exercise name are sent as parameters, not pasted into the SQL
            ' text. Their values are read from GV at call time, so the result follows whichever
            ' company and exercise are current then.
            da.SelectCommand.Parameters.AddWithValue("@idempresa", GV.GVIdEmpresa)
            da.SelectCommand.Parameters.AddWithValue("@nomexercici", GV.GVNomExercici)
            ' Fill returns the number of rows loaded. Only the first row is compared, so if
            ' several periodes rows match, the others are ignored.
            If da.Fill(dsPeriode, "Periodes") > 0 Then
                ' This uses And, not AndAlso, so both bounds are always converted and compared. A
                ' DBNull bound makes CDate throw, and the Catch then returns False.
                If CDate(dsPeriode.Periodes.Rows(0).Item("DataInici")) <= d And CDate(dsPeriode.Periodes.Rows(0).Item("DataFinal")) >= d Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If

        Catch ex As Exception
            ' A connection or SQL error reports the date as outside the period, so the caller
            ' keeps whatever editability the earlier passes set.
            Return False

        End Try


    End Function

End Class
