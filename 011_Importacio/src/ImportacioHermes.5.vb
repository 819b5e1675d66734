' Reshapes imported data held in the shared DataSet ds, changing it in place. It rewrites the
' decimal points in the money columns of several tables as commas, drops journal rows that have no
' name, multiplies bank codes by ten, and clears the id and image path of configuration rows. Each
' routine reads tables and columns by name and catches the exceptions that a missing table or
' column raises. When that happens, the rest of the affected block is skipped and nothing is
' reported. The button handler hands all of its work to recuperaEmpresa.
Imports Importacio.GlobalVariables
Imports Importacio.gprobesVA3
Imports System.Xml.XPath
Imports MySql.Data.MySqlClient
Imports ClassesBd
Imports Utilitats
Imports System.Math
Imports System.Data.OleDb
Imports A3SuEnlace2xml.ClasseXmlA3Su2Db
Imports Interseccio.ClasseSeq
Imports Calendari.GestioCalendar
Imports System.Security
Imports System.Security.Cryptography
Imports System.Windows.Forms.Design
Imports MySql.Data.Types
Partial Public Class ImportacioHermes
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Does no work of its own beyond calling recuperaEmpresa.
    ''' </summary>
    Private Sub BTRecuperacioHermes_Click(sender As System.Object, e As System.EventArgs) Handles BTRecuperacioHermes.Click
        recuperaEmpresa("")
    End Sub


    ''' <summary>
    ''' Works on the text form of each non-null value and replaces every "." with ",". For example,
    ''' 12.50 is written back as "12,50". Every dot is replaced, so a value such as "1.234.56"
    ''' becomes "1,234,56". The tables are handled in fixed blocks, each with its own Try. A failure
    ''' in one table therefore leaves the blocks after it untouched.
    ''' </summary>
    Private Sub filtrarImports()
        Dim i As Integer = 0
        If ds.Tables("LlibreMajor") IsNot Nothing Then
            ' This Try wraps the whole LlibreMajor loop. If a row throws, for example because the
            ' Canvi, Debit, Credit or Import column is missing, the rows before it stay converted
            ' and the rows after it are left as they were.
            Try
                Dim TaulaMajor As DataTable = ds.Tables("LlibreMajor")
                Dim columns As System.Data.DataColumnCollection = TaulaMajor.Columns
                With TaulaMajor
                    ' Columns.Add with only a name creates an empty String column. Adding the
                    ' three columns guarantees that the Item lookups below find them. For rows
                    ' that existed before, the new cells are DBNull, so the null checks skip them.
                    If Not columns.Contains("ImportMultiM") Then
                        columns.Add("ImportMultiM")
                    End If
                    If Not columns.Contains("IGIValor") Then
                        columns.Add("IGIValor")
                    End If
                    If Not columns.Contains("BaseImponible") Then
                        columns.Add("BaseImponible")
                    End If
                End With
                columns = Nothing

                ' Only non-null cells are rewritten. A DBNull value stays DBNull rather than
                ' becoming an empty string.
                For i = 0 To TaulaMajor.Rows.Count - 1
                    With TaulaMajor.Rows(i)
                        If Not .Item("Canvi") Is System.DBNull.Value Then
                            .Item("Canvi") = .Item("Canvi").ToString.Replace(".", ",")
                        End If
                        If Not .Item("Debit") Is System.DBNull.Value Then
                            .Item("Debit") = .Item("Debit").ToString.Replace(".", ",")
                        End If
                        If Not .Item("Credit") Is System.DBNull.Value Then
                            .Item("Credit") = .Item("Credit").ToString.Replace(".", ",")
                        End If
                        If Not .Item("Import") Is System.DBNull.Value Then
                            .Item("Import") = .Item("Import").ToString.Replace(".", ",")
                        End If
                        If Not .Item("IGIValor") Is System.DBNull.Value Then
                            .Item("IGIValor") = .Item("IGIValor").ToString.Replace(".", ",")
                        End If
                        If Not .Item("BaseImponible") Is System.DBNull.Value Then
                            .Item("BaseImponible") = .Item("BaseImponible").ToString.Replace(".", ",")
                        End If
                        ' ImportMultiM has its own Try, so a failure on that one value does not
                        ' stop the row from reaching EndEdit.
                        Try
                            If Not .Item("ImportMultiM") Is System.DBNull.Value Then
                                .Item("ImportMultiM") = .Item("ImportMultiM").ToString.Replace(".", ",")
                            End If
                        Catch ex As Exception

                        End Try
                        ds.Tables("LlibreMajor").Rows(i).EndEdit()
                    End With
                Next

                TaulaMajor = Nothing
            Catch ex As Exception
            End Try

        End If

        ' This block runs whether or not LlibreMajor existed. If Bancs is absent, taulaBancs is
        ' Nothing, the Rows access throws, and the catch skips the block.
        Try
            Dim taulaBancs As DataTable = ds.Tables("Bancs")
            For i = 0 To taulaBancs.Rows.Count - 1
                With taulaBancs.Rows(i)
                    If Not .Item("Despeses") Is System.DBNull.Value Then
                        .Item("Despeses") = .Item("Despeses").ToString.Replace(".", ",")
                    End If
                End With
                taulaBancs.Rows(i).EndEdit()
            Next
            taulaBancs = Nothing
        Catch ex As Exception

        End Try
        ' IGIValor is not added to OpePredefi here, so its conversion sits in an inner Try. If
        ' that column is missing, only that value is skipped and the other columns of the row are
        ' still converted.
        Try
            Dim taulaPredef As DataTable = ds.Tables("OpePredefi")
            For i = 0 To taulaPredef.Rows.Count - 1
                With taulaPredef.Rows(i)
                    If Not .Item("Canvi") Is System.DBNull.Value Then
                        .Item("Canvi") = .Item("Canvi").ToString.Replace(".", ",")
                    End If
                    If Not .Item("Debit") Is System.DBNull.Value Then
                        .Item("Debit") = .Item("Debit").ToString.Replace(".", ",")
                    End If
                    If Not .Item("Credit") Is System.DBNull.Value Then
                        .Item("Credit") = .Item("Credit").ToString.Replace(".", ",")
                    End If
                    If Not .Item("Import") Is System.DBNull.Value Then
                        .Item("Import") = .Item("Import").ToString.Replace(".", ",")
                    End If
                    Try
                        If Not .Item("IGIValor") Is System.DBNull.Value Then
                            .Item("IGIValor") = .Item("IGIValor").ToString.Replace(".", ",")
                        End If
                    Catch ex As Exception

                    End Try
                    .EndEdit()
                End With
            Next
            taulaPredef = Nothing

        Catch ex As Exception

        End Try

        Try
            For i = 0 To ds.Tables("Moneda").Rows.Count - 1
                With ds.Tables("Moneda").Rows(i)
                    If Not .Item("Valor") Is System.DBNull.Value Then
                        .Item("Valor") = .Item("Valor").ToString.Replace(".", ",")
                    End If
                End With
                ds.Tables("Moneda").Rows(i).EndEdit()

            Next

        Catch ex As Exception

        End Try

        'filtra amortitzacions

        Try
            ' Each column in Amortitzacions is guarded separately. A table that carries any subset
            ' of these columns still has the present ones converted row by row.
            For i = 0 To ds.Tables("Amortitzacions").Rows.Count - 1
                With ds.Tables("Amortitzacions").Rows(i)
                    Try
                        If Not .Item("Debit") Is System.DBNull.Value Then
                            .Item("Debit") = .Item("Debit").ToString.Replace(".", ",")
                        End If
                    Catch ex As Exception

                    End Try
                    Try
                        If Not .Item("Canvi") Is System.DBNull.Value Then
                            .Item("Canvi") = .Item("Canvi").ToString.Replace(".", ",")
                        End If
                    Catch ex As Exception

                    End Try

                    Try
                        If Not .Item("Credit") Is System.DBNull.Value Then
                            .Item("Credit") = .Item("Credit").ToString.Replace(".", ",")
                        End If
                    Catch ex As Exception

                    End Try
                    Try
                        If Not .Item("Imports") Is System.DBNull.Value Then
                            .Item("Imports") = .Item("Imports").ToString.Replace(".", ",")
                        End If
                    Catch ex As Exception

                    End Try
                    Try
                        If Not .Item("Valor") Is System.DBNull.Value Then
                            .Item("Valor") = .Item("Valor").ToString.Replace(".", ",")
                        End If
                    Catch ex As Exception

                    End Try
                    Try
                        If Not .Item("ImportCompra") Is System.DBNull.Value Then
                            .Item("ImportCompra") = .Item("ImportCompra").ToString.Replace(".", ",")
                        End If
                    Catch ex As Exception

                    End Try
                    Try
                        If Not .Item("CuotaMensual") Is System.DBNull.Value Then
                            .Item("CuotaMensual") = .Item("CuotaMensual").ToString.Replace(".", ",")
                        End If
                    Catch ex As Exception

                    End Try
                End With
                ds.Tables("Amortitzacions").Rows(i).EndEdit()

            Next

        Catch ex As Exception

        End Try


        'filtra venciments

        Try
            ' Venciment follows the same rule: Debit, Credit and Import are each converted only if
            ' present and non-null.
            For i = 0 To ds.Tables("Venciment").Rows.Count - 1
                With ds.Tables("Venciment").Rows(i)
                    Try
                        If Not .Item("Debit") Is System.DBNull.Value Then
                            .Item("Debit") = .Item("Debit").ToString.Replace(".", ",")
                        End If
                    Catch ex As Exception

                    End Try

                    Try
                        If Not .Item("Credit") Is System.DBNull.Value Then
                            .Item("Credit") = .Item("Credit").ToString.Replace(".", ",")
                        End If
                    Catch ex As Exception

                    End Try

                    Try
                        If Not .Item("Import") Is System.DBNull.Value Then
                            .Item("Import") = .Item("Import").ToString.Replace(".", ",")
                        End If
                    Catch ex As Exception

                    End Try

                End With
                ds.Tables("Venciment").Rows(i).EndEdit()

            Next

        Catch ex As Exception

        End Try

        'filtra pressupost
        Try
            ' Unlike the other tables, Pressupost is converted across every column by position,
            ' whatever the column holds. Any text value containing a dot is rewritten too. A cell
            ' whose column type rejects the new string only skips that cell.
            For i = 0 To ds.Tables("Pressupost").Rows.Count - 1
                Dim j As Integer = 0
                For j = 0 To ds.Tables("Pressupost").Columns.Count - 1
                    Try
                        If Not ds.Tables("Pressupost").Rows(i).Item(j) Is System.DBNull.Value Then
                            ds.Tables("Pressupost").Rows(i).Item(j) = ds.Tables("Pressupost").Rows(i).Item(j).ToString.Replace(".", ",")
                        End If
                    Catch ex As Exception

                    End Try
                Next
                ds.Tables("Pressupost").Rows(i).EndEdit()
            Next
        Catch ex As Exception

        End Try
        'filtra conceptes en import multi-moneda


        Try
            ' Both columns are created before the loop, so the Item lookups below cannot fail on a
            ' missing column. In newly added columns every value is DBNull and is left alone.
            If Not ds.Tables("Conceptes").Columns.Contains("Imports") Then
                ds.Tables("Conceptes").Columns.Add("Imports")
            End If
            If Not ds.Tables("Conceptes").Columns.Contains("IGIValor") Then
                ds.Tables("Conceptes").Columns.Add("IGIValor")
            End If

            For i = 0 To ds.Tables("Conceptes").Rows.Count - 1
                With ds.Tables("Conceptes").Rows(i)
                    If Not .Item("Imports") Is System.DBNull.Value Then
                        .Item("Imports") = .Item("Imports").ToString.Replace(".", ",")
                    End If
                    If Not .Item("IGIValor") Is System.DBNull.Value Then
                        .Item("IGIValor") = .Item("IGIValor").ToString.Replace(".", ",")
                    End If
                End With
                ds.Tables("Conceptes").Rows(i).EndEdit()
            Next
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Collects the journal rows whose Nom is null or empty and removes them from Diari. Select
    ''' returns a separate array, so removing rows does not shift the positions being walked.
    ''' Rows.Remove takes a row out of the table entirely instead of marking it deleted, so these
    ''' rows are not part of any later update.
    ''' </summary>
    Private Sub FiltrarDiari()
        Try
            Dim files() As DataRow = ds.Tables("Diari").Select("Nom is Null or Nom=''", "")
            For i As Integer = 0 To files.Length - 1
                ds.Tables("Diari").Rows.Remove(files(i))
            Next

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Multiplies each bank's CodiBanc by ten, so 3 becomes 30. The step is not idempotent: running
    ''' it again on the same rows gives 300. A DBNull or non-numeric code makes the late-bound
    ''' multiplication throw. The loop then stops at that row, and the rows after it keep their
    ''' original codes.
    ''' </summary>
    Private Sub FiltrarId()
        Dim i As Integer = 0
        Try
            For i = 0 To ds.Tables("Bancs").Rows.Count - 1
                ds.Tables("Bancs").Rows(i).Item("CodiBanc") = ds.Tables("Bancs").Rows(i).Item("CodiBanc") * 10
                ds.Tables("Bancs").Rows(i).EndEdit()
            Next
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Sets the Id of every Config row to DBNull. The outer catch handles only
    ''' NullReferenceException, which is what a missing Config table produces here. Any other
    ''' exception, such as a missing Id column, reaches the caller.
    ''' </summary>
    Private Sub FiltrarIdConfig()
        Dim i As Integer = 0
        Try
            If ds.Tables("Config").Rows.Count > 0 Then
                For i = 0 To ds.Tables("Config").Rows.Count - 1
                    ds.Tables("Config").Rows(i).Item("Id") = DBNull.Value
                    ' RutaImatge is cleared inside its own Try, so a Config table without that
                    ' column still has its Id values cleared.
                    Try
                        ds.Tables("Config").Rows(i).Item("RutaImatge") = Nothing
                    Catch ex As Exception
                    End Try
                    ds.Tables("Config").Rows(i).EndEdit()
                Next
            End If
        Catch ex As NullReferenceException

        End Try
    End Sub

End Class
