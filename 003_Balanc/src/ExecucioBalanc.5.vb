' Exports the balance rows in DsExportExcel to a new Excel worksheet, one row per account, with
' one column per cost-centre group and a closing total. OmplirDadesExcel fills the dataset first.
' Excel is then driven through the form fields ap, llibre and full. The header is built while the
' first data row is handled, and every row walks CentreCostos with the same grouping so each value
' lands under its header.
Imports ClassesBd

Partial Public Class ExecucioBalanc
    Inherits System.Windows.Forms.Form

    ''' Exportacio Excel
    Private Const maxCC As Integer = 50


    Private Sub exportExcelCentreCost()
        Dim var_int As Integer
        Dim punter As Integer 'Punter pel maxim de centres de cost
        Dim fil As DataRow, fil_cc As DataRow

        Cursor = Cursors.WaitCursor

        ' Without filled data there is nothing to export, so the user is warned and the cursor
        ' restored.
        If Not OmplirDadesExcel() Then
            MessageBox.Show("Error al obtenir les dades per exportar a Excel", "Atenció", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Cursor = Cursors.Arrow
            Exit Sub
        End If

        'Definim els titols i nomcolumnes

        ap = CreateObject("Excel.Application")
        ap.Visible = False
        llibre = ap.Workbooks.Add
        full = llibre.Worksheets.Add
        ' In the Cells calls below, columna is the sheet row and fila the sheet column.
        Dim columna As Long = 1
        Dim fila As Long = 3
        With full
            .Name = "Centre Cost"
            .Cells(columna, 1) = "Compte"
            .Cells(columna, 1).Font.Bold = True
            .Cells(columna, 2) = "Designacio"
            .Cells(columna, 2).Font.Bold = True


            ' The currency option inserts a Moneda column, shifting the cost-centre columns right
            ' by one.
            If RdDiv.Checked = True Then
                .Cells(columna, fila) = "Moneda"
                .Cells(columna, fila).Font.Bold = True
                fila = fila + 1
            End If


            ' This value is how many leading characters of a cost-centre code form a group.
            Dim numCC As Decimal = NumericUpDownCC.Value
            Dim maximCC As Object = numCC.ToString
            Dim tmpCC As Object = ""
            Dim sortir As Object = ""

            'Importem les dades
            For Each fil In DsExportExcel.dades.Rows
                ' Headers are written only once, before the first data row moves to sheet row 2.
                If columna = 1 Then  'Capcalera
                    'posar els centres amb detall,afegir als titols els codis de centre de cost

                    For Each fil_cc In DsExportExcel.CentreCostos.Rows
                        If punter < maxCC Then
                            Try
                                ' With length 2, codes 101, 102 and 201 give prefixes 10, 10 and
                                ' 20. That makes two columns, each headed with the designation of
                                ' the first code in its group.
                                tmpCC = fil_cc("Codi").Substring(0, Convert.ToInt32(maximCC))
                                ' A prefix is compared only with the previous one, so codes must
                                ' be consecutive to share a column.
                                If tmpCC <> sortir Then
                                    .Cells(columna, fila) = fil_cc("Codi").Substring(0, Convert.ToInt32(maximCC)) & vbNewLine & fil_cc("Designacio")
                                    .Cells(columna, fila).Font.Bold = True
                                    fila = fila + 1
                                    sortir = tmpCC
                                    punter = punter + 1
                                End If

                            Catch ex As Exception 'Si no és un nivell comptable agafem la descripcio del nivell superior
                                tmpCC = fil_cc("Codi")
                                If tmpCC <> sortir Then
                                    .Cells(columna, fila) = fil_cc("Codi") & vbNewLine & fil_cc("Designacio")
                                    .Cells(columna, fila).Font.Bold = True
                                    fila = fila + 1
                                    sortir = tmpCC
                                    punter = punter + 1
                                End If
                            End Try
                        End If
                    Next

                    .Cells(columna, fila) = "Total"
                    .Cells(columna, fila).Font.Bold = True

                End If

                columna = columna + 1

                ' The apostrophe keeps the account as text in Excel, so leading zeros survive.
                .Cells(columna, 1) = "'" & fil("Compte")
                .Cells(columna, 2) = fil("Designacio")
                fila = 3

                If RdDiv.Checked = True Then
                    .Cells(columna, fila) = fil("nomMoneda")
                    fila = fila + 1
                End If

                'Centre cost
                punter = 0
                tmpCC = ""
                sortir = ""
                For Each fil_cc In DsExportExcel.CentreCostos.Rows
                    If punter < maxCC Then
                        Try

                            tmpCC = fil_cc("Codi").Substring(0, Convert.ToInt32(maximCC))

                            If tmpCC <> sortir Then
                                .Cells(columna, fila) = fil("Import" & punter)
                                .Cells(columna, fila).NumberFormat = "0.00"
                                fila = fila + 1
                                punter = punter + 1
                                sortir = tmpCC
                            End If
                        Catch ex As Exception 'nos nivell comptable busquem l'import de la descripcio del nivell superior
                            tmpCC = fil_cc("Codi")
                            If tmpCC <> sortir Then
                                .Cells(columna, fila) = fil("Import" & punter)
                                .Cells(columna, fila).NumberFormat = "0.00"
                                fila = fila + 1
                                punter = punter + 1
                                sortir = tmpCC
                            End If
                        End Try
                    End If
                Next

                .Cells(columna, fila) = fil("Import")
                .Cells(columna, fila).NumberFormat = "0.00"
            Next

            ' fila now points at the Total column. Autofit stops at the first failure.
            For var_int = 1 To fila
                Try
                    .Columns(var_int).Autofit()

                Catch ex As Exception
                    Exit For
                End Try
            Next

        End With
        Cursor = Cursors.Arrow
        ' Excel appears only after all cells are filled, leaving the workbook unsaved.
        ap.Visible = True

    End Sub


End Class
