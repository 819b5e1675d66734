' Prepares the LlibreMajor table of ds during import by deriving values from other tables and by
' merging rows of two special accounts. CanviMultimoneda fills a Canvi column for each row from
' the Valor of the matching row in dsDadesGral.Moneda. SumaIva runs the same procedure twice,
' first on the account given by getCompteFactCompres and then on the one given by
' rutines.GetCompteImpostVendes. Each pass sums runs of rows that share Operacio and NomExercici
' into the first row of the run and marks the rest with 10. Both passes coordinate through a
' temporary BorrarSiIva column, which borrarRowSiIva is called on after marking and which SumaIva
' drops at its end.
Imports System.Data.SqlClient
Imports System.xml.Schema
Imports MySql.Data.MySqlClient


Partial Public Class ImportacioExterior
    Inherits System.Windows.Forms.Form

#Region " COMPTIBILITAT"


    ''' <summary>
    ''' Rows with a null Moneda keep whatever Canvi they already held. When the Moneda table is
    ''' empty, every row keeps its existing Canvi.
    ''' </summary>
    Private Sub CanviMultimoneda()
        Dim I As Integer = 0
        Dim ex As Exception
        ' The column is added with only a name, so it holds strings and the rate is stored as
        ' text.
        If Not ds.Tables("LlibreMajor").Columns.Contains("Canvi") Then ds.Tables("LlibreMajor").Columns.Add("Canvi")
        For I = 0 To ds.Tables("LlibreMajor").Rows.Count - 1
            If Not ds.Tables("LlibreMajor").Rows(I).Item("Moneda") Is DBNull.Value Then
                If dsDadesGral.Moneda.Rows.Count > 0 Then
                    Try
                        ' Finds the currency row whose Id equals the row's Moneda and stores its
                        ' Valor with commas turned to points, so a Valor of 1,25 becomes "1.25".
                        ' If no currency matches, indexing the empty result throws and the catch
                        ' sets the rate to 1. A Moneda value that breaks the filter expression
                        ' ends the same way.
                        ds.Tables("LlibreMajor").Rows(I).Item("Canvi") = dsDadesGral.Moneda.Select("Id=" & ds.Tables("LlibreMajor").Rows(I).Item("Moneda"), "")(0).Item("Valor").ToString.Replace(",", ".")
                    Catch ex
                        ds.Tables("LlibreMajor").Rows(I).Item("Canvi") = 1
                    End Try

                End If
            End If
            ds.Tables("LlibreMajor").Rows(I).EndEdit()
        Next
    End Sub

    ''' <summary>
    ''' Markers in BorrarSiIva are DBNull for an unvisited row, 15+NumGrup for a group head, 10 for
    ''' a row folded into a head or replaced by a copy, and 5 for a fresh copy. After grouping, each
    ''' row not marked 10 is re-added as a copy marked 5 while the original is marked 10.
    ''' </summary>
    Private Sub SumaIva()
        Dim I As Integer = 0
        Dim Compte As Integer
        Dim Fila As Integer = 0
        Dim Rw1 As DataRow
        Dim Rw As DataRow
        Dim Deute As Decimal = 0
        Dim Haver As Decimal = 0
        Dim ExerciciAnterior As String = ""
        Dim NumGrup As Integer = 0
        ' The array is sized before BorrarSiIva is added. With 8 columns, Array(8) has 9 slots,
        ' which is the column count once BorrarSiIva exists, so a full row fits.
        Dim Array(ds.Tables("LlibreMajor").Columns.Count) As Object

        Try
            ' This fails if the column already exists. The exception is ignored and the existing
            ' column is reused together with the values it already holds.
            ds.Tables("LlibreMajor").Columns.Add("BorrarSiIva")
        Catch ex As Exception
        End Try

        'Canviar comptes amb el mateix n·mero per comtes de Vendes,iva200 Compres
        Try
            Compte = getCompteFactCompres(I)
            ' The fallback makes Compte nonzero, so the test below always passes and the copy loop
            ' runs even when no purchase account is returned.
            If Compte = 0 Then Compte = 99999999
            If Compte <> 0 Then
                ' Grouping runs only when at least two rows use the account. With one row or none,
                ' execution goes straight to the copy loop.
                If ds.Tables("LlibreMajor").Select("Compte=" & Compte, "").Length > 1 Then

                    ' Rows are taken in the order Select returns them. A group continues only
                    ' while consecutive rows share Operacio and NomExercici, so rows of one
                    ' operation separated by another row end up in separate groups.
                    For Each Rw1 In ds.Tables("LlibreMajor").Select("Compte=" & Compte, "")
                        ' Fila starts at 0, so the first row opens a group unless its Operacio is
                        ' 0 and its NomExercici equals ExerciciAnterior.
                        If Fila = Rw1.Item("Operacio") And ExerciciAnterior = Rw1.Item("NomExercici") Then
                            Try
                                ' Adding a DBNull amount throws and is ignored, so a missing Debit
                                ' or Credit counts as zero.
                                Deute = Deute + Rw1.Item("Debit")
                            Catch ex As Exception

                            End Try

                            Try
                                Haver = Haver + Rw1.Item("Credit")
                            Catch ex As Exception

                            End Try

                        Else
                            ' NumGrup is incremented here and again below, so head markers run 16,
                            ' 18, 20 and so on. The first group gives NumGrup 0 then 1 (marker
                            ' 16), and the next gives 2 then 3 (marker 18).
                            If Fila = 0 Then
                                NumGrup = 0
                            Else
                                NumGrup += 1
                            End If
                            If Not Fila = 0 Then
                                Try
                                    ' Writes the totals to the row with Operacio=Fila, marker
                                    ' 15+NumGrup and the current row's NomExercici. When Select
                                    ' finds no such row, indexing (0) throws and the write is
                                    ' skipped.
                                    ds.Tables("LlibreMajor").Select("(Operacio=" & Fila & " and BorrarSiIva=(15 +" & NumGrup & ")) and NomExercici='" & Rw1.Item("NomExercici") & "'", "")(0).Item("Debit") = Deute
                                Catch ex As Exception
                                End Try
                                Try
                                    ds.Tables("LlibreMajor").Select("(Operacio=" & Fila & " and BorrarSiIva=(15 +" & NumGrup & ")) and NomExercici='" & Rw1.Item("NomExercici") & "'", "")(0).Item("Credit") = Haver
                                Catch ex As Exception
                                End Try
                            End If

                            NumGrup += 1
                            Deute = 0
                            Haver = 0
                            Try
                                Deute = Deute + Rw1.Item("Debit")
                            Catch ex As Exception

                            End Try

                            Try
                                Haver = Haver + Rw1.Item("Credit")
                            Catch ex As Exception

                            End Try

                            ' Marks this row as the head of the new group. Its own amounts become
                            ' the starting totals.
                            Rw1.Item("BorrarSiIva") = 15 + NumGrup
                            Rw1.EndEdit()
                            Fila = Rw1.Item("Operacio")
                            ExerciciAnterior = Rw1.Item("NomExercici")
                        End If

                        ' A head that was just marked takes the first branch and receives the
                        ' totals. A later row of the same group still has DBNull, so it takes the
                        ' Else branch, which pushes the updated totals into the head and marks the
                        ' row 10. For example, take rows of operation 3 with debits 100 and 50,
                        ' then a row of operation 4 with credit 20. The first row becomes head 16
                        ' with Debit 100, the second raises that head to 150 and is marked 10, and
                        ' the third becomes head 18 with Credit 20.
                        If Not Rw1.Item("BorrarSiIva") Is DBNull.Value Then
                            If Rw1.Item("BorrarSiIva") = 15 + NumGrup Then
                                Rw1.Item("Debit") = Deute
                                Rw1.Item("credit") = Haver
                                Rw1.EndEdit()
                            Else
                                ' A row already carrying some other marker is handled like a later
                                ' group member: the current totals go to the head and the row is
                                ' marked 10.
                                If Not Fila = 0 Then
                                    Try
                                        ds.Tables("LlibreMajor").Select("(Operacio=" & Fila & " and BorrarSiIva=(15 +" & NumGrup & ")) and NomExercici='" & Rw1.Item("NomExercici") & "'", "")(0).Item("Debit") = Deute
                                        ds.Tables("LlibreMajor").Select("(Operacio=" & Fila & " and BorrarSiIva=(15 +" & NumGrup & ")) and NomExercici='" & Rw1.Item("NomExercici") & "'", "")(0).EndEdit()
                                    Catch ex As Exception
                                    End Try

                                    Try
                                        ds.Tables("LlibreMajor").Select("(Operacio=" & Fila & " and BorrarSiIva=(15 +" & NumGrup & ")) and NomExercici='" & Rw1.Item("NomExercici") & "'", "")(0).Item("Credit") = Haver
                                        ds.Tables("LlibreMajor").Select("(Operacio=" & Fila & " and BorrarSiIva=(15 +" & NumGrup & ")) and NomExercici='" & Rw1.Item("NomExercici") & "'", "")(0).EndEdit()
                                    Catch ex As Exception
                                    End Try
                                End If
                                ' No EndEdit is needed here because the EndEdit after the branch
                                ' covers this row.
                                Rw1.Item("BorrarSiIva") = 10
                            End If
                        Else
                            If Not Fila = 0 Then
                                Try
                                    ds.Tables("LlibreMajor").Select("(Operacio=" & Fila & " and BorrarSiIva=(15 +" & NumGrup & ")) and NomExercici='" & Rw1.Item("NomExercici") & "'", "")(0).Item("Debit") = Deute
                                    ds.Tables("LlibreMajor").Select("(Operacio=" & Fila & " and BorrarSiIva=(15 +" & NumGrup & ")) and NomExercici='" & Rw1.Item("NomExercici") & "'", "")(0).EndEdit()
                                Catch ex As Exception
                                End Try
                                Try
                                    ds.Tables("LlibreMajor").Select("(Operacio=" & Fila & " and BorrarSiIva=(15 +" & NumGrup & ")) and NomExercici='" & Rw1.Item("NomExercici") & "'", "")(0).Item("Credit") = Haver
                                    ds.Tables("LlibreMajor").Select("(Operacio=" & Fila & " and BorrarSiIva=(15 +" & NumGrup & ")) and NomExercici='" & Rw1.Item("NomExercici") & "'", "")(0).EndEdit()
                                Catch ex As Exception
                                End Try
                            End If
                            Rw1.Item("BorrarSiIva") = 10
                            Rw1.EndEdit()
                        End If
                        Rw1.EndEdit()
                    Next

                    ' Called only after every row of the account carries its marker.
                    borrarRowSiIva()
                End If

                Try

                    ' This scans the whole table, not just the account's rows. Rows still DBNull
                    ' are left out because a comparison with null does not match. Select returns a
                    ' fixed array, so copies added inside the loop are not visited again.
                    For Each Rw In ds.Tables("LlibreMajor").Select("BorrarSiIva<>10", "")
                        Rw.Item("BorrarSiIva") = 5
                        Rw.EndEdit()
                        For I = 0 To Rw.ItemArray.Length - 1
                            Array(I) = Rw.Item(I)
                        Next
                        ' The copy carries marker 5 because the original was set to 5 just before
                        ' copying. The original is then marked 10, which leaves one row marked 5
                        ' for each row that survives.
                        ds.Tables("LlibreMajor").Rows.Add(Array)
                        Rw.Item("BorrarSiIva") = 10
                        Rw.EndEdit()
                        Array.Clear(Array, 0, Array.Length)
                    Next

                Catch ex As Exception

                End Try
                ' Called whether or not grouping ran, so it also sees the markers left by the copy
                ' loop.
                borrarRowSiIva()
            End If

        Catch ex As Exception

        End Try

        ' The state is reset for the sales pass. ExerciciAnterior keeps the last fiscal year seen.
        Compte = 0
        Array.Clear(Array, 0, Array.Length)
        Deute = 0
        Haver = 0
        Fila = 0
        NumGrup = 0
        Try
            ' Runs the same procedure on the sales account, with 99999998 as the fallback. Because
            ' Fila is back at 0 while ExerciciAnterior is not reset, a first row with Operacio 0
            ' in the last year seen joins a group instead of opening one.
            Compte = rutines.GetCompteImpostVendes()

            If Compte = 0 Then Compte = 99999998
            If Compte <> 0 Then
                If ds.Tables("LlibreMajor").Select("Compte=" & Compte, "").Length > 1 Then
                    ' Grouping, totals and markers work exactly as in the purchase pass, including
                    ' the head markers rising by two per group.
                    For Each Rw1 In ds.Tables("LlibreMajor").Select("Compte=" & Compte, "")
                        If Fila = Rw1.Item("Operacio") And ExerciciAnterior = Rw1.Item("NomExercici") Then
                            Try
                                Deute = Deute + Rw1.Item("Debit")
                            Catch ex As Exception

                            End Try

                            Try
                                Haver = Haver + Rw1.Item("Credit")
                            Catch ex As Exception

                            End Try
                        Else
                            If Fila = 0 Then
                                NumGrup = 0
                            Else
                                NumGrup += 1
                            End If
                            If Not Fila = 0 Then
                                Try
                                    ds.Tables("LlibreMajor").Select("(Operacio=" & Fila & " and BorrarSiIva=(15 +" & NumGrup & ")) and NomExercici='" & Rw1.Item("NomExercici") & "'", "")(0).Item("Debit") = Deute
                                Catch ex As Exception
                                End Try

                                Try
                                    ds.Tables("LlibreMajor").Select("(Operacio=" & Fila & " and BorrarSiIva=(15 +" & NumGrup & ")) and NomExercici='" & Rw1.Item("NomExercici") & "'", "")(0).Item("Credit") = Haver
                                Catch ex As Exception
                                End Try
                            End If
                            NumGrup += 1
                            Deute = 0
                            Haver = 0
                            Try
                                Deute = Deute + Rw1.Item("Debit")
                            Catch ex As Exception

                            End Try

                            Try
                                Haver = Haver + Rw1.Item("Credit")
                            Catch ex As Exception

                            End Try

                            Rw1.Item("BorrarSiIva") = 15 + NumGrup
                            Rw1.EndEdit()
                            Fila = Rw1.Item("Operacio")
                            ExerciciAnterior = Rw1.Item("NomExercici")
                        End If

                        ' A head just marked takes the totals, while later rows of its group push
                        ' the totals to the head and are marked 10.
                        If Not Rw1.Item("BorrarSiIva") Is DBNull.Value Then
                            If Rw1.Item("BorrarSiIva") = 15 + NumGrup Then
                                Rw1.Item("Debit") = Deute
                                Rw1.Item("credit") = Haver
                                Rw1.EndEdit()
                            Else
                                If Not Fila = 0 Then
                                    Try
                                        ds.Tables("LlibreMajor").Select("(Operacio=" & Fila & " and BorrarSiIva=(15 +" & NumGrup & ")) and NomExercici='" & Rw1.Item("NomExercici") & "'", "")(0).Item("Debit") = Deute
                                        ds.Tables("LlibreMajor").Select("(Operacio=" & Fila & " and BorrarSiIva=(15 +" & NumGrup & ")) and NomExercici='" & Rw1.Item("NomExercici") & "'", "")(0).EndEdit()
                                    Catch ex As Exception
                                    End Try
                                    Try
                                        ds.Tables("LlibreMajor").Select("(Operacio=" & Fila & " and BorrarSiIva=(15 +" & NumGrup & ")) and NomExercici='" & Rw1.Item("NomExercici") & "'", "")(0).Item("Credit") = Haver
                                        ds.Tables("LlibreMajor").Select("(Operacio=" & Fila & " and BorrarSiIva=(15 +" & NumGrup & ")) and NomExercici='" & Rw1.Item("NomExercici") & "'", "")(0).EndEdit()
                                    Catch ex As Exception
                                    End Try
                                End If
                                Rw1.Item("BorrarSiIva") = 10
                            End If
                        Else
                            If Not Fila = 0 Then
                                Try
                                    ds.Tables("LlibreMajor").Select("(Operacio=" & Fila & " and BorrarSiIva=(15 +" & NumGrup & ")) and NomExercici='" & Rw1.Item("NomExercici") & "'", "")(0).Item("Debit") = Deute
                                    ds.Tables("LlibreMajor").Select("(Operacio=" & Fila & " and BorrarSiIva=(15 +" & NumGrup & ")) and NomExercici='" & Rw1.Item("NomExercici") & "'", "")(0).EndEdit()
                                Catch ex As Exception
                                End Try

                                Try
                                    ds.Tables("LlibreMajor").Select("(Operacio=" & Fila & " and BorrarSiIva=(15 +" & NumGrup & ")) and NomExercici='" & Rw1.Item("NomExercici") & "'", "")(0).Item("Credit") = Haver
                                    ds.Tables("LlibreMajor").Select("(Operacio=" & Fila & " and BorrarSiIva=(15 +" & NumGrup & ")) and NomExercici='" & Rw1.Item("NomExercici") & "'", "")(0).EndEdit()
                                Catch ex As Exception
                                End Try
                            End If
                            Rw1.Item("BorrarSiIva") = 10
                            Rw1.EndEdit()
                        End If
                        Rw1.EndEdit()
                    Next
                    borrarRowSiIva()
                End If
                Try

                    ' Any row still marked 5 from the purchase pass is selected again here and
                    ' copied once more, with its predecessor marked 10.
                    For Each Rw In ds.Tables("LlibreMajor").Select("BorrarSiIva<>10", "")
                        Rw.Item("BorrarSiIva") = 5
                        Rw.EndEdit()
                        For I = 0 To Rw.ItemArray.Length - 1
                            Array(I) = Rw.Item(I)
                        Next
                        ds.Tables("LlibreMajor").Rows.Add(Array)
                        Rw.Item("BorrarSiIva") = 10
                        Rw.EndEdit()
                        Array.Clear(Array, 0, Array.Length)
                    Next

                Catch ex As Exception

                End Try
                borrarRowSiIva()
            End If

        Catch ex As Exception

        End Try

        Try
            ' Only IndexOutOfRangeException is caught here, so any other failure while dropping
            ' the marker column reaches the caller.
            ds.Tables("LlibreMajor").Columns.Remove(ds.Tables("LlibreMajor").Columns.Item("BorrarSiIva"))
        Catch ex As IndexOutOfRangeException

        End Try
    End Sub

#End Region
End Class
