' Part of an import form that works on ledger, account-plan and due-date tables held in the form's
' datasets ds, DsImportMajor and DsInci. ModifImportMultimoneda rescales the amounts of imported
' ledger lines in currency ValB, and TaulesGrid binds the three tables of ds to their grids and
' hides their internal columns. The three incidencia methods copy a rejected row into the matching
' DsInci table and write a text cause on the copy, adding any missing columns on the way. NullsObj
' turns a cell value into text for building SQL statements. Option Strict Off lets the code
' compare and divide the Object values of row cells directly.
Option Strict Off
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports ClassesBd
Imports DataSetGeneral
Imports A3SuEnlace2xml.IvarpAEBC
Partial Public Class ImportacioExterior
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Estat True divides each nonzero amount by ValA, and False multiplies it by ValB. Example:
    ''' Debit 100 with ValA 2 becomes 50. Only lines of DsImportMajor.LlibreMajor whose Moneda
    ''' equals ValB are changed, and the operation numbers to visit come from ds.
    ''' </summary>
    Public Sub ModifImportMultimoneda(ByVal Estat As Boolean)
        Dim j As Integer = 0
        Dim k As Integer = 0
        Dim ValorEmpresa As Decimal = Nothing
        Dim Op As Integer = 0
        Dim Opt As Integer = 0
        ValorEmpresa = 0
        If Estat = True Then
            ValorEmpresa = ValA
        Else
            ValorEmpresa = ValB
        End If
        ' Op holds the last operation handled, so a run of rows with the same Operacio is rescaled
        ' once. It starts at 0, so leading rows with Operacio 0 are not visited.
        For k = 0 To ds.Tables("llibremajor").Rows.Count - 1


            '        'depenen de si es una operacio nova o antiga fer una copia diferent

            If Not Op = ds.Tables("LlibreMajor").Rows(k).Item("Operacio") Then
                Op = ds.Tables("LlibreMajor").Rows(k).Item("Operacio")
                ' The Select filter is rebuilt on every access and is read again for each j, so
                ' the upper bound is the count of ValB lines of this operation at the moment the
                ' loop starts.
                For j = 0 To DsImportMajor.LlibreMajor.Select("Operacio= " & Op & " AND Moneda='" & ValB & "'").Length - 1
                    If Estat = True Then
                        ' The Debit is scaled when it is present and not zero. A zero Debit means
                        ' the amount is in Credit, so the Credit is scaled instead, as long as it
                        ' is not null.
                        If Not DsImportMajor.LlibreMajor.Select("Operacio= " & Op & " AND Moneda='" & ValB & "'")(j).Item("Debit") Is DBNull.Value Then
                            If Not DsImportMajor.LlibreMajor.Select("Operacio= " & Op & " AND Moneda='" & ValB & "'")(j).Item("Debit") = 0 Then
                                DsImportMajor.LlibreMajor.Select("Operacio= " & Op & " AND Moneda='" & ValB & "'")(j).Item("Debit") = DsImportMajor.LlibreMajor.Select("Operacio= " & Op & " AND Moneda='" & ValB & "'")(j).Item("Debit") / ValorEmpresa
                            Else
                                If Not DsImportMajor.LlibreMajor.Select("Operacio= " & Op & " AND Moneda='" & ValB & "'")(j).Item("Credit") Is DBNull.Value Then
                                    DsImportMajor.LlibreMajor.Select("Operacio= " & Op & " AND Moneda='" & ValB & "'")(j).Item("Credit") = DsImportMajor.LlibreMajor.Select("Operacio= " & Op & " AND Moneda='" & ValB & "'")(j).Item("Credit") / ValorEmpresa
                                End If
                            End If
                        Else
                            ' A null Debit means only the Credit column can carry the amount.
                            If Not DsImportMajor.LlibreMajor.Select("Operacio= " & Op & " AND Moneda='" & ValB & "'")(j).Item("Credit") Is DBNull.Value Then
                                DsImportMajor.LlibreMajor.Select("Operacio= " & Op & " AND Moneda='" & ValB & "'")(j).Item("Credit") = DsImportMajor.LlibreMajor.Select("Operacio= " & Op & " AND Moneda='" & ValB & "'")(j).Item("Credit") / ValorEmpresa
                            End If
                        End If
                    Else
                        ' Same choice between Debit and Credit as the Estat True branch, but the
                        ' amount is multiplied by ValB.
                        If Not DsImportMajor.LlibreMajor.Select("Operacio= " & Op & " AND Moneda='" & ValB & "'")(j).Item("Debit") Is DBNull.Value Then
                            If Not DsImportMajor.LlibreMajor.Select("Operacio= " & Op & " AND Moneda='" & ValB & "'")(j).Item("Debit") = 0 Then
                                DsImportMajor.LlibreMajor.Select("Operacio= " & Op & " AND Moneda='" & ValB & "'")(j).Item("Debit") = DsImportMajor.LlibreMajor.Select("Operacio= " & Op & " AND Moneda='" & ValB & "'")(j).Item("Debit") * ValorEmpresa
                            Else
                                If Not DsImportMajor.LlibreMajor.Select("Operacio= " & Op & " AND Moneda='" & ValB & "'")(j).Item("Credit") Is DBNull.Value Then
                                    DsImportMajor.LlibreMajor.Select("Operacio= " & Op & " AND Moneda='" & ValB & "'")(j).Item("Credit") = DsImportMajor.LlibreMajor.Select("Operacio= " & Op & " AND Moneda='" & ValB & "'")(j).Item("Credit") * ValorEmpresa
                                End If
                            End If
                        Else
                            If Not DsImportMajor.LlibreMajor.Select("Operacio= " & Op & " AND Moneda='" & ValB & "'")(j).Item("Credit") Is DBNull.Value Then
                                DsImportMajor.LlibreMajor.Select("Operacio= " & Op & " AND Moneda='" & ValB & "'")(j).Item("Credit") = DsImportMajor.LlibreMajor.Select("Operacio= " & Op & " AND Moneda='" & ValB & "'")(j).Item("Credit") * ValorEmpresa
                            End If
                        End If
                    End If
                    ' EndEdit ends the edit on each changed row of the typed LlibreMajor table.
                    DsImportMajor.LlibreMajor.Select("Operacio= " & Op & " AND Moneda='" & ValB & "'")(j).EndEdit()
                Next
            End If

        Next

    End Sub

    ''' <summary>
    ''' Each of the three grids is set up in its own Try, so a missing table or column only stops
    ''' the setup of that grid. Within a block, the first missing column ends the hiding and
    ''' reordering for that block, and the error is swallowed.
    ''' </summary>
    Private Sub TaulesGrid()

        Try

            ' A grid is bound only when its table has rows. A table that is Nothing throws here,
            ' and the error is caught.
            If ds.Tables("PlaCompte").Rows.Count > 0 Then
                DGVPlaCompte.DataSource = ds
                DGVPlaCompte.DataMember = "PlaCompte"
                DGVPlaCompte.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill


                'Amaguem les columnes Internes
                DGVPlaCompte.Columns("TipoFormato").Visible = False
                DGVPlaCompte.Columns("IdEmpresa").Visible = False
                DGVPlaCompte.Columns("FechaAlta").Visible = False
                DGVPlaCompte.Columns("TiporRegistro").Visible = False
                DGVPlaCompte.Columns("Compte").Visible = True
                DGVPlaCompte.Columns("Designacio").Visible = True
                DGVPlaCompte.Columns("ActuSaldoIni").Visible = False
                DGVPlaCompte.Columns("SaldoIni").Visible = False
                DGVPlaCompte.Columns("Ampliacion").Visible = False

                DGVPlaCompte.Columns("Reserva").Visible = False

                DGVPlaCompte.Columns("Adreca").Visible = True
                DGVPlaCompte.Columns("Poblacio").Visible = True
                DGVPlaCompte.Columns("Telefono").Visible = False
                DGVPlaCompte.Columns("Extension").Visible = False
                DGVPlaCompte.Columns("Fax").Visible = False
                DGVPlaCompte.Columns("Email").Visible = False
                DGVPlaCompte.Columns("ReservaB").Visible = False
                DGVPlaCompte.Columns("MonedaEnlace").Visible = False
                DGVPlaCompte.Columns("IndicadorEnlace").Visible = False

            End If
        Catch ex As Exception
        End Try
        Try
            If ds.Tables("LlibreMajor").Rows.Count > 0 Then
                ' The grid is bound to the whole dataset and the table is chosen through
                ' DataMember, so the grid follows later changes to ds.Tables("LlibreMajor").
                DGMajor.DataSource = ds
                DGMajor.DataMember = "LlibreMajor"
                DGMajor.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill



                DGMajor.Columns("TipoFormato").Visible = False
                DGMajor.Columns("IdEmpresa").Visible = False
                DGMajor.Columns("TipoRegistro").Visible = False
                DGMajor.Columns("TipoFactura").Visible = False
                DGMajor.Columns("LineaApunte").Visible = False
                DGMajor.Columns("IndicadorGenerado").Visible = False
                DGMajor.Columns("TipoImporte").Visible = False
                DGMajor.Columns("SubTipoFactura").Visible = False
                DGMajor.Columns("Import").Visible = False
                DGMajor.Columns("PorcentajeIVA").Visible = False
                DGMajor.Columns("CuotaIVA").Visible = False
                DGMajor.Columns("PorcentajeRecargo").Visible = False
                DGMajor.Columns("CuotaRecargo").Visible = False
                DGMajor.Columns("PorcentajeRetencion").Visible = False
                DGMajor.Columns("CuotaRetencion").Visible = False
                DGMajor.Columns("OperacionSujetaIVA").Visible = False
                DGMajor.Columns("RegistroAnalitico").Visible = False
                DGMajor.Columns("IndicadorGenerado").Visible = False
                DGMajor.Columns("Reserva").Visible = False
                ' SiIVA, TipusMoneda, CodiMoneda and ReservaB may be absent from the table, so an
                ' error here is caught on its own and the DisplayIndex changes below still run.
                Try
                    'check Columnes
                    DGMajor.Columns("SiIVA").Visible = False
                    DGMajor.Columns("TipusMoneda").Visible = False
                    DGMajor.Columns("CodiMoneda").Visible = False
                    DGMajor.Columns("ReservaB").Visible = False

                Catch ex As Exception

                End Try


                ' These display indexes move Operacio and Concepte among the visible columns. The
                ' indexes also count hidden columns.
                DGMajor.Columns("Operacio").DisplayIndex = 1
                DGMajor.Columns("Concepte").DisplayIndex = 4
            Else

            End If
        Catch ex As Exception
        End Try
        Try
            ' The due-date grid follows the same pattern: it is bound only when the table has
            ' rows, and its internal columns are hidden.
            If ds.Tables("Venciment").Rows.Count > 0 Then
                DGVenciment.DataSource = ds
                DGVenciment.DataMember = "Venciment"
                DGVenciment.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

                DGVenciment.Columns("TipoFormato").Visible = False
                DGVenciment.Columns("IdEmpresa").Visible = False
                DGVenciment.Columns("TipoRegistro").Visible = False
                DGVenciment.Columns("TipoVencimiento").Visible = False
                DGVenciment.Columns("IndicadorAmplicacion").Visible = False
                DGVenciment.Columns("Import").Visible = False
                DGVenciment.Columns("FechaFactura").Visible = False
                DGVenciment.Columns("CuentaTesoreria").Visible = False
                DGVenciment.Columns("FormaPago").Visible = False
                DGVenciment.Columns("NumeroVencimiento").Visible = False
                DGVenciment.Columns("Reserva").Visible = False
                DGVenciment.Columns("Moneda").Visible = False
                DGVenciment.Columns("Apunt").Visible = False
                DGVenciment.Columns("IndicadorGenerado").Visible = False

                DGVenciment.Columns("Operacio").DisplayIndex = 1
                DGVenciment.Columns("Concepte").DisplayIndex = 4

            End If
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' DataTable.ImportRow copies values only into columns that already exist in the target table.
    ''' These columns must therefore be on DsInci.LlibreMajor before a ledger row is imported, or
    ''' their values are lost.
    ''' </summary>
    Private Sub addColumnesFitxerInc()

        addColumnIncByName("TipoFormato")
        addColumnIncByName("TipoRegistro")
        addColumnIncByName("TipoFactura")
        addColumnIncByName("SiIVA")
        addColumnIncByName("IGIValor")
        addColumnIncByName("LineaApunte")
        addColumnIncByName("Reserva")
        addColumnIncByName("Moneda")
        addColumnIncByName("IndicadorGenerado")
        addColumnIncByName("TipoImporte")
        addColumnIncByName("SubTipoFactura")
        addColumnIncByName("PorcentajeIVA")
        addColumnIncByName("CuotaIVA")
        addColumnIncByName("PorcentajeRecargo")
        addColumnIncByName("CuotaRecargo")
        addColumnIncByName("PorcentajeRetencion")
        addColumnIncByName("CuotaRetencion")
        addColumnIncByName("Imporeso")
        addColumnIncByName("OperacionSujetaIVA")
        addColumnIncByName("RegistroAnalitico")
        addColumnIncByName("DataFactura")

    End Sub

    ''' <summary>
    ''' Columns are added by name only, so they get the default String type. A name already present
    ''' is left as it is, which makes repeated calls harmless.
    ''' </summary>
    Private Sub addColumnIncByName(ByVal name As String)

        If Not DsInci.LlibreMajor.Columns.Contains(name) Then _
            DsInci.LlibreMajor.Columns.Add(name)
    End Sub

    ''' <summary>
    ''' The incidents table gets its extra columns before the import, so the copied row keeps the
    ''' values of the file fields. ByRef is not needed here, because the row is not reassigned.
    ''' </summary>
    Private Sub incidenciaMajor(ByRef row As DataRow, ByVal OpcCausa As Integer)
        'incidenciaMajor
        Dim causaDescripcio As String = ""
        Dim RowCount As Integer = 0

        'afegim la columna de Descripció Incidencia i les columnes del fitxer


        Try
            If Not DsInci.LlibreMajor.Columns.Contains("DescripcioIncidencia") Then _
           DsInci.LlibreMajor.Columns.Add("DescripcioIncidencia")

            addColumnesFitxerInc()

        Catch ex As Exception

        End Try

        'Comptem el numero de registres
        Try
            ' RowCount is taken before the import and increased afterwards, which makes it the
            ' index of the new last row. Example: with 3 rows RowCount is 2, the import makes 4
            ' rows, and index 3 is the copy.
            RowCount = DsInci.LlibreMajor.Rows.Count - 1
        Catch ex As Exception
            RowCount = 0
        End Try

        'afegim el registre
        'provem d'afegirho al dataset de les incidencies
        Try
            ' If ImportRow fails, RowCount points one past the last row. The write of the
            ' description then throws, and that error is caught below, so nothing is recorded.
            DsInci.LlibreMajor.ImportRow(row)
        Catch ex As Exception

        End Try


        RowCount = RowCount + 1

        'Depenent de la causa
        Select Case OpcCausa
            ' Cause codes: 1 means the company does not exist or is not the current one, 2 means
            ' the date is in no fiscal year, and 3 means the date is outside the year that is
            ' open. Any other value is recorded as an unknown error.
            Case 1
                causaDescripcio = "Aquesta empresa no existeix o no és l'empresa actual"

            Case 2
                causaDescripcio = "La data no pertany a cap exercici"
            Case 3
                causaDescripcio = "Data fora d'exercici, faci la recuperació des de l'exercici corresponent"
            Case Else
                causaDescripcio = "Error desconegut"
        End Select

        'insertem la descripcio a la taula
        Try
            ' The description is written only on the copy in DsInci. The caller's row is left
            ' without it.
            DsInci.LlibreMajor.Rows(RowCount).Item("DescripcioIncidencia") = causaDescripcio
            DsInci.LlibreMajor.Rows(RowCount).EndEdit()

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' For a due-date row, the columns DescripcioIncidencia and TipoRegistro are added after the
    ''' import. Their values are then written on the copy explicitly, because ImportRow skipped
    ''' them.
    ''' </summary>
    Private Sub incidenciaVenciment(ByRef row As DataRow, ByVal OpcCausa As Integer)
        Dim causaDescripcio As String = ""
        Dim RowCount As Integer = 0

        Try
            RowCount = DsInci.Venciment.Rows.Count - 1
        Catch ex As Exception
            RowCount = 0
        End Try

        'afegim el registre
        Try
            ' This write changes the caller's own row too, not only the copy. If the row has no
            ' FormaPagament column, the exception also skips the ImportRow in the same Try.
            row.Item("FormaPagament") = "20"
            'provem d'afegirho al dataset de les incidencies

            DsInci.Venciment.ImportRow(row)
        Catch ex As Exception

        End Try


        RowCount = RowCount + 1


        Try
            If Not DsInci.Venciment.Columns.Contains("DescripcioIncidencia") Then _
           DsInci.Venciment.Columns.Add("DescripcioIncidencia")
        Catch ex As Exception

        End Try

        Try
            ' TipoRegistro is added only when it is missing, so the value can be copied across
            ' from the source row below.
            If Not DsInci.Venciment.Columns.Contains("TipoRegistro") Then _
           DsInci.Venciment.Columns.Add("TipoRegistro")
        Catch ex As Exception

        End Try


        'Depenent de la causa
        Select Case OpcCausa
            ' Cause codes: 1 means wrong company, 2 means a cancellation of a due date that is not
            ' in the database, and 3 means the related operation already has an incident.
            Case 1
                causaDescripcio = "Aquesta empresa no existeix o no és l'empresa connectada"

            Case 2
                causaDescripcio = "Baixa de venciment no realitzada, no existeix el venciment a la base de dades"
            Case 3
                causaDescripcio = "L'operació associada a aquest venciment té una incidència"

            Case Else
                causaDescripcio = "Error desconegut"
        End Select

        'insertem la descripcio a la taula
        Try
            DsInci.Venciment.Rows(RowCount).Item("DescripcioIncidencia") = causaDescripcio
            Try
                ' This copy has its own Try, so a source row without TipoRegistro still gets its
                ' description and EndEdit.
                DsInci.Venciment.Rows(RowCount).Item("TipoRegistro") = row("TipoRegistro")
            Catch ex As Exception

            End Try
            DsInci.Venciment.Rows(RowCount).EndEdit()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Same steps as incidenciaVenciment, but nothing on the source row is changed. FechaAlta is
    ''' copied across after its column is made sure to exist.
    ''' </summary>
    Private Sub incidenciaPlaCompte(ByRef row As DataRow, ByVal OpcCausa As Integer)
        Dim causaDescripcio As String = ""
        Dim RowCount As Integer = 0

        Try
            RowCount = DsInci.PlaCompte.Rows.Count - 1
        Catch ex As Exception
            RowCount = 0
        End Try

        'afegim el registre
        'provem d'afegirho al dataset de les incidencies
        Try
            DsInci.PlaCompte.ImportRow(row)
        Catch ex As Exception

        End Try


        RowCount = RowCount + 1


        Try
            If Not DsInci.PlaCompte.Columns.Contains("DescripcioIncidencia") Then _
           DsInci.PlaCompte.Columns.Add("DescripcioIncidencia")
        Catch ex As Exception

        End Try

        Try
            If Not DsInci.PlaCompte.Columns.Contains("FechaAlta") Then _
           DsInci.PlaCompte.Columns.Add("FechaAlta")
        Catch ex As Exception

        End Try


        'Depenent de la causa
        Select Case OpcCausa
            ' Cause codes: 1 means wrong company, and 2 means the parent account does not exist.
            Case 1
                causaDescripcio = "Aquesta empresa no existeix o no és l'empresa connectada"

            Case 2
                causaDescripcio = "Compte superior inexistent"
            Case Else
                causaDescripcio = "Error desconegut"
        End Select

        'insertem la descripcio a la taula
        Try
            DsInci.PlaCompte.Rows(RowCount).Item("DescripcioIncidencia") = causaDescripcio
            Try
                ' The date is stored in whatever column type FechaAlta already has, or in a String
                ' column if it was added just above.
                DsInci.PlaCompte.Rows(RowCount).Item("FechaAlta") = row("FechaAlta")
            Catch ex As Exception

            End Try
            DsInci.PlaCompte.Rows(RowCount).EndEdit()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Returns text for SQL. Tipus 1 gives a numeric literal or the word Null. Tipus 2 gives
    ''' escaped text with no quotes around it. Any other Tipus returns an empty string.
    ''' </summary>
    Private Function NullsObj(ByVal obj As Object, ByVal Tipus As Integer) As String 'Tipus de dades que necessitem
        Dim Valor As String = ""

        Try
            Select Case Tipus
                Case 1 'Numeros
                    Try
                        ' DBNull gives "Null", and a Nothing obj fails on ToString and gives
                        ' "NULL". The comma is replaced with a point as the decimal separator, so
                        ' "12,5" becomes "12.5".
                        If obj Is DBNull.Value Then
                            Valor = "Null"
                        Else
                            Valor = obj.ToString.Replace(",", ".")
                        End If

                    Catch ex As Exception
                        Valor = "NULL"
                    End Try

                Case 2 'Text 
                    If obj Is DBNull.Value Then
                        Valor = "" 'Cadena buida
                    Else
                        Try
                            ' Under Option Strict Off, obj is converted to String for this test.
                            ' If that conversion fails, the error is swallowed and the result
                            ' stays empty.
                            If String.IsNullOrEmpty(obj) Then
                                Valor = "" 'Cadena Buida
                            Else
                                ' The backslash is doubled first, so the backslashes added for the
                                ' other characters are not doubled again. Example: O'Neil becomes
                                ' O\'Neil, and a\b becomes a\\b.
                                Valor = CStr(obj).Replace("\", "\\").Replace("'", "\'").Replace("´", "\´").Replace("`", "\`").Replace("/", "\/")
                            End If

                        Catch ex As Exception
                        End Try
                    End If

            End Select


        Catch ex As Exception
            ' This is reached only if something outside the inner Try blocks throws. The result is
            ' the word Null instead of an empty string.
            Return "Null" 'En cas d'error
        End Try

        Return Valor
    End Function


End Class
