Imports ClassesBd

Partial Public Class ImportacioExterior
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Deletes from the in-memory LlibreMajor table of ds every row whose BorrarSiIva value is 10.
    ''' Rows with a null or any other value are left in place.
    ''' </summary>
    Private Sub borrarRowSiIva()
        ' Walks from the last row down to index 0, so RemoveAt only shifts rows already visited.
        ' Counting upward would skip the row that follows each removed one.
        For x As Integer = (ds.Tables("LlibreMajor").Rows.Count - 1) To 0 Step -1
            ' An error on any row, such as a BorrarSiIva value that cannot be compared with 10, is
            ' swallowed and the loop moves on to the next lower index.
            Try
                With ds.Tables("LlibreMajor").Rows(x)
                    ' The null check comes first because comparing DBNull.Value with 10 would
                    ' raise an error.
                    If .Item("BorrarSiIva") Is DBNull.Value = False Then
                        If .Item("BorrarSiIva") = 10 Then
                            ds.Tables("LlibreMajor").Rows.RemoveAt(x)
                        End If
                    End If
                End With
            Catch ex As Exception
            End Try
        Next
    End Sub

#Region "Multidivisa"
    ' The 23 values of each exchange-difference entry; major has more columns.
    Const CampsApuntMonedaX As String = "(Operacio, Apunt, Dates, Moneda, Canvi, Compte, Clau, Debit, Venciment, EstatOperacio, Usuari, Credit, NomExercici, CentreCost, id, Concepte, Conciliat, DescCompte, Import, IdEmpresa, ContConci, NumAmortitzacio, Document)"

    ''' <summary>
    ''' Writes to the major table the balancing entries for one multi-currency operation NumOp, read
    ''' from DsImportMajor.LlibreMajor. Each row in the first currency is mirrored, with debit and
    ''' credit swapped, onto an account built from the exchange gains-and-losses account number that
    ''' rutines.getComptePDC returns. Each row in the second currency is mirrored the same way, with
    ''' its Import converted by the first currency's Canvi value.
    ''' </summary>
    Private Sub AfegirApuntMonedaX(ByVal NumOp As Integer)
        Dim pdc As Integer = 0
        Dim SqlInsert As String = ""
        Dim ApuntB As Integer = 0

        ' A zero account number means no gains-and-losses account is configured; the user is told
        ' and no entry is written.
        If rutines.getComptePDC = 0 Then
            MsgBox("No hi ha un compte de guanys i pérdues de canvi configurat, necessari per aplicació en multidivisa.")
            Exit Sub
        End If

        pdc = rutines.getComptePDC

        ' DivA and ValA come from the first row of the operation, and DivB and ValB from its first
        ' row in any other currency. They are not locals, so they keep these values after the
        ' call.
        DivA = DsImportMajor.LlibreMajor.Select("Operacio=" & NumOp, "")(0)("moneda")
        ValA = DsImportMajor.LlibreMajor.Select("Operacio=" & NumOp, "")(0)("Canvi")
        ' The operation must hold at least two currencies: if every row shares DivA, this Select
        ' returns an empty array and indexing it throws.
        DivB = DsImportMajor.LlibreMajor.Select("Operacio=" & NumOp & " And Moneda<>'" & DivA & "'", "")(0)("Moneda")
        ValB = DsImportMajor.LlibreMajor.Select("Operacio=" & NumOp & " And Moneda<>'" & DivA & "'", "")(0)("Canvi")

        ModifImportMultimoneda(True)
        If DivA <> DivB Then
            Dim rowDivA As DataRow
            For Each rowDivA In DsImportMajor.LlibreMajor.Select("Operacio=" & NumOp & " AND Moneda='" & DivA & "'", "")
                ' New entry numbers continue after the highest Apunt of the operation in the local
                ' table and rise by one per row. For example, with Max(Apunt) 4 the rows get 5, 6,
                ' 7 and so on. A number is used up even by a row that produces no insert.
                ApuntB = Math.Max(ApuntB + 1, CInt(DsImportMajor.LlibreMajor.Compute("Max(Apunt)", "Operacio=" & NumOp)) + 1)
                ' A row is inserted when Debit is non-null and non-zero, or when Debit is zero or
                ' null and Credit is non-null. A row with a zero or null Debit and a null Credit
                ' is skipped.
                If rowDivA("Debit") Is DBNull.Value = False Then
                    If rowDivA("Debit") <> 0 Then
                        ' The row's Credit fills the Debit column and its Debit fills the Credit
                        ' column, so the entry reverses the original row. It is posted to the
                        ' configured account number followed by "01", with key TM, a null id and
                        ' campDocument as document.
                        SqlInsert = "(" & NullsObj(rowDivA("Operacio"), 1) & "," & ApuntB & ",'" & NullsObj(rowDivA("Dates"), 2) & "','" & NullsObj(rowDivA("Moneda"), 2) & "'," & NullsObj(rowDivA("Canvi"), 1) & ",'" & NullsObj(pdc.ToString & "01", 2) & "','TM'," & NullsObj(rowDivA("Credit"), 1) & ",'" & NullsObj(rowDivA("Venciment"), 2) & "','" & NullsObj(rowDivA("EstatOperacio"), 2) & "','" & NullsObj(rowDivA("Usuari"), 2) & "'," & NullsObj(rowDivA("Debit"), 1) & ",'" & NullsObj(rowDivA("NomExercici"), 2) & "','" & NullsObj(rowDivA("CentreCost"), 2) & "',Null,'Tractament automàtic multidivisa','" & NullsObj(rowDivA("Conciliat"), 2) & "','" & NullsObj(rowDivA("DescCompte"), 2) & "'," & NullsObj(rowDivA("Import"), 1) & "," & NullsObj(rowDivA("IdEmpresa"), 1) & "," & NullsObj(rowDivA("ContConci"), 1) & "," & NullsObj(rowDivA("NumAmortitzacio"), 1) & ",'" & NullsObj(campDocument, 2) & "')"
                        con.ExecutaInsert("Insert into major " & CampsApuntMonedaX & " Values " & SqlInsert)
                        SqlInsert = ""
                    ElseIf rowDivA("Credit") Is DBNull.Value = False Then
                        SqlInsert = "(" & NullsObj(rowDivA("Operacio"), 1) & "," & ApuntB & ",'" & NullsObj(rowDivA("Dates"), 2) & "','" & NullsObj(rowDivA("Moneda"), 2) & "'," & NullsObj(rowDivA("Canvi"), 1) & ",'" & NullsObj(pdc.ToString & "01", 2) & "','TM'," & NullsObj(rowDivA("Credit"), 1) & ",'" & NullsObj(rowDivA("Venciment"), 2) & "','" & NullsObj(rowDivA("EstatOperacio"), 2) & "','" & NullsObj(rowDivA("Usuari"), 2) & "'," & NullsObj(rowDivA("Debit"), 1) & ",'" & NullsObj(rowDivA("NomExercici"), 2) & "','" & NullsObj(rowDivA("CentreCost"), 2) & "',Null,'Tractament automàtic multidivisa','" & NullsObj(rowDivA("Conciliat"), 2) & "','" & NullsObj(rowDivA("DescCompte"), 2) & "'," & NullsObj(rowDivA("Import"), 1) & "," & NullsObj(rowDivA("IdEmpresa"), 1) & "," & NullsObj(rowDivA("ContConci"), 1) & "," & NullsObj(rowDivA("NumAmortitzacio"), 1) & ",'" & NullsObj(campDocument, 2) & "')"
                        con.ExecutaInsert("Insert into major " & CampsApuntMonedaX & " Values " & SqlInsert)
                        SqlInsert = ""
                    End If

                ElseIf rowDivA("Credit") Is DBNull.Value = False Then
                    SqlInsert = "(" & NullsObj(rowDivA("Operacio"), 1) & "," & ApuntB & ",'" & NullsObj(rowDivA("Dates"), 2) & "','" & NullsObj(rowDivA("Moneda"), 2) & "'," & NullsObj(rowDivA("Canvi"), 1) & ",'" & NullsObj(pdc.ToString & "01", 2) & "','TM'," & NullsObj(rowDivA("Credit"), 1) & ",'" & NullsObj(rowDivA("Venciment"), 2) & "','" & NullsObj(rowDivA("EstatOperacio"), 2) & "','" & NullsObj(rowDivA("Usuari"), 2) & "'," & NullsObj(rowDivA("Debit"), 1) & ",'" & NullsObj(rowDivA("NomExercici"), 2) & "','" & NullsObj(rowDivA("CentreCost"), 2) & "',Null,'Tractament automàtic multidivisa','" & NullsObj(rowDivA("Conciliat"), 2) & "','" & NullsObj(rowDivA("DescCompte"), 2) & "'," & NullsObj(rowDivA("Import"), 1) & "," & NullsObj(rowDivA("IdEmpresa"), 1) & "," & NullsObj(rowDivA("ContConci"), 1) & "," & NullsObj(rowDivA("NumAmortitzacio"), 1) & ",'" & NullsObj(campDocument, 2) & "')"
                    con.ExecutaInsert("Insert into major " & CampsApuntMonedaX & " Values " & SqlInsert)
                    SqlInsert = ""
                End If
            Next

            Dim rowDivB As DataRow
            ' Second-currency rows are reversed the same way, but on the configured account number
            ' followed by "0" and DivA, with key CM and ValA written into the concept text.
            For Each rowDivB In DsImportMajor.LlibreMajor.Select("Operacio=" & NumOp & " AND Moneda='" & DivB & "'", "")
                ApuntB = Math.Max(ApuntB + 1, CInt(DsImportMajor.LlibreMajor.Compute("Max(Apunt)", "Operacio=" & NumOp)) + 1)
                If rowDivB("Debit") Is DBNull.Value = False Then
                    If rowDivB("Debit") <> 0 Then
                        ' Import is the row's Debit times ValA, and the row's own Import is not
                        ' used. For example, a debit of 100 with ValA 1.2 gives an Import of 120.
                        SqlInsert = "(" & NullsObj(rowDivB("Operacio"), 1) & "," & ApuntB & ",'" & NullsObj(rowDivB("Dates"), 2) & "','" & NullsObj(rowDivB("Moneda"), 2) & "'," & NullsObj(rowDivB("Canvi"), 1) & ",'" & NullsObj(pdc.ToString & "0" & DivA, 2) & "','CM'," & NullsObj(rowDivB("Credit"), 1) & ",'" & NullsObj(rowDivB("Venciment"), 2) & "','" & NullsObj(rowDivB("EstatOperacio"), 2) & "','" & NullsObj(rowDivB("Usuari"), 2) & "'," & NullsObj(rowDivB("Debit"), 1) & ",'" & NullsObj(rowDivB("NomExercici"), 2) & "','" & NullsObj(rowDivB("CentreCost"), 2) & "',Null,'Canvi automàtic multidivisa " & ValA & " ','" & NullsObj(rowDivB("Conciliat"), 2) & "','" & NullsObj(rowDivB("DescCompte"), 2) & "'," & NullsObj(rowDivB("Debit") * ValA, 1) & "," & NullsObj(rowDivB("IdEmpresa"), 1) & "," & NullsObj(rowDivB("ContConci"), 1) & "," & NullsObj(rowDivB("NumAmortitzacio"), 1) & ",'" & NullsObj(campDocument, 2) & "')"
                        con.ExecutaInsert("Insert into major " & CampsApuntMonedaX & " Values " & SqlInsert)
                        SqlInsert = ""
                    ElseIf rowDivB("Credit") Is DBNull.Value = False Then
                        ' With a zero Debit, Import is taken from Credit times ValA instead.
                        SqlInsert = "(" & NullsObj(rowDivB("Operacio"), 1) & "," & ApuntB & ",'" & NullsObj(rowDivB("Dates"), 2) & "','" & NullsObj(rowDivB("Moneda"), 2) & "'," & NullsObj(rowDivB("Canvi"), 1) & ",'" & NullsObj(pdc.ToString & "0" & DivA, 2) & "','CM'," & NullsObj(rowDivB("Credit"), 1) & ",'" & NullsObj(rowDivB("Venciment"), 2) & "','" & NullsObj(rowDivB("EstatOperacio"), 2) & "','" & NullsObj(rowDivB("Usuari"), 2) & "'," & NullsObj(rowDivB("Debit"), 1) & ",'" & NullsObj(rowDivB("NomExercici"), 2) & "','" & NullsObj(rowDivB("CentreCost"), 2) & "',Null,'Canvi automàtic multidivisa " & ValA & " ','" & NullsObj(rowDivB("Conciliat"), 2) & "','" & NullsObj(rowDivB("DescCompte"), 2) & "'," & NullsObj(rowDivB("Credit") * ValA, 1) & "," & NullsObj(rowDivB("IdEmpresa"), 1) & "," & NullsObj(rowDivB("ContConci"), 1) & "," & NullsObj(rowDivB("NumAmortitzacio"), 1) & ",'" & NullsObj(campDocument, 2) & "')"
                        con.ExecutaInsert("Insert into major " & CampsApuntMonedaX & " Values " & SqlInsert)
                        SqlInsert = ""
                    End If

                ElseIf rowDivB("Credit") Is DBNull.Value = False Then
                    ' With a null Debit, Import likewise comes from Credit times ValA; every other
                    ' column is filled as in the two branches above.
                    SqlInsert = "(" & NullsObj(rowDivB("Operacio"), 1) & "," & ApuntB & ",'" & NullsObj(rowDivB("Dates"), 2) & "','" & NullsObj(rowDivB("Moneda"), 2) & "'," & NullsObj(rowDivB("Canvi"), 1) & ",'" & NullsObj(pdc.ToString & "0" & DivA, 2) & "','CM'," & NullsObj(rowDivB("Credit"), 1) & ",'" & NullsObj(rowDivB("Venciment"), 2) & "','" & NullsObj(rowDivB("EstatOperacio"), 2) & "','" & NullsObj(rowDivB("Usuari"), 2) & "'," & NullsObj(rowDivB("Debit"), 1) & ",'" & NullsObj(rowDivB("NomExercici"), 2) & "','" & NullsObj(rowDivB("CentreCost"), 2) & "',Null,'Canvi automàtic multidivisa " & ValA & " ','" & NullsObj(rowDivB("Conciliat"), 2) & "','" & NullsObj(rowDivB("DescCompte"), 2) & "'," & NullsObj(rowDivB("Credit") * ValA, 1) & "," & NullsObj(rowDivB("IdEmpresa"), 1) & "," & NullsObj(rowDivB("ContConci"), 1) & "," & NullsObj(rowDivB("NumAmortitzacio"), 1) & ",'" & NullsObj(campDocument, 2) & "')"
                    con.ExecutaInsert("Insert into major " & CampsApuntMonedaX & " Values " & SqlInsert)
                    SqlInsert = ""
                End If
            Next
        End If

    End Sub

#End Region

End Class
