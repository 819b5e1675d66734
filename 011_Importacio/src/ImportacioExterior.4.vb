#Region "Imports"

Imports MySql.Data.MySqlClient

#End Region

Partial Public Class ImportacioExterior
    Inherits System.Windows.Forms.Form

#Region "Declaració Variables Generals"

#End Region

#Region "Declaració Forms Generals"

#Region "Generar Backup "

    ''' <summary>
    ''' Runs once an import has been staged in ds. It counts the rows of the PlaCompte, LlibreMajor
    ''' and Venciment tables into mv and steps the progress bar forward. It then turns the imported
    ''' file into a .BAK copy and reports the range of recovered operations. GuardarPlaCompte is the
    ''' only save routine called here; the other two sections only count rows.
    ''' </summary>
    Private Sub GuardarDades(ByVal nomFitx As String)
        ' íad ends up holding the smallest Operacio in LlibreMajor and íb1 the largest; if either
        ' stays 0, no operation range is reported.
        Dim íad As Integer = 0 'Taula LlibreMajor
        Dim íb1 As Integer = 0
        ' v holds the row count of the last table read, and mv adds those counts up, so mv = 0
        ' means none of the three tables had rows or could be read.
        Dim v As Integer = Nothing
        Dim sOperacio As String = ""
        Dim sincon As String = ""
        Dim mv As Integer = 0


        'Guardem el pla de comptes
#Region "Pla de comptes"
        Try
            ' The plan of accounts is saved only when the typed table exists; GuardarPlaCompte
            ' then chooses between the adapter update and the direct insert.
            If DsImportPlaCompte.PlaCompte IsNot Nothing Then
                'Guardem el pla de comptes
                GuardarPlaCompte()

                Try
                    ' ds may lack a PlaCompte table; the empty Catch then leaves v and mv
                    ' unchanged, so mv stays 0.
                    v = ds.Tables("PlaCompte").Rows.Count
                    mv = v
                Catch ex As Exception
                End Try
                'Actualitzem progressbar
                Try
                    ' The bar moves by a third of the remaining gap only when that gap divides by
                    ' 3, so the "/ 3" result is a whole number. With Maximum 90 and Value 0 the
                    ' gap is 90 and Value becomes 30; with a gap of 91 the bar does not move here.
                    If ((Me.BEBProgres.Maximum - Me.BEBProgres.Value)) Mod 3 = 0 Then
                        Me.BEBProgres.Value = Me.BEBProgres.Value + ((Me.BEBProgres.Maximum - Me.BEBProgres.Value) / 3)
                    End If
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
#End Region

#Region "Llibres Majors"
        Try
            If DsImportMajor.LlibreMajor IsNot Nothing Then
                Try
                    v = ds.Tables("LlibreMajor").Rows.Count
                    mv = mv + v
                Catch ex As Exception
                End Try
                'Actualitzem progressbar
                Try
                    ' Same rule with halves: continuing the example, the gap 90 - 30 = 60 is even,
                    ' so Value becomes 60.
                    If ((Me.BEBProgres.Maximum - Me.BEBProgres.Value)) Mod 2 = 0 Then
                        Me.BEBProgres.Value = Me.BEBProgres.Value + ((Me.BEBProgres.Maximum - Me.BEBProgres.Value) / 2)
                    End If
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
#End Region
#Region "Venciments"
        Try
            If DSImportVenciment.Venciment IsNot Nothing Then
                Try
                    v = ds.Tables("Venciment").Rows.Count
                    mv = mv + v
                Catch ex As Exception
                End Try
                'Actualitzem progressbar
                Try
                    ' Adding the whole remaining gap takes the bar straight to Maximum.
                    Me.BEBProgres.Value = Me.BEBProgres.Value + (Me.BEBProgres.Maximum - Me.BEBProgres.Value)
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
#End Region
        Try
            'Actualitzem progressbar
            Try
                ' Fills the bar whichever of the sections above ran, including when none of the
                ' tables existed.
                Me.BEBProgres.Value = Me.BEBProgres.Maximum
            Catch ex As Exception
            End Try
            ' Rotates the backup: the old .BAK is deleted, the imported file is copied to .BAK,
            ' and then the imported file is deleted. Each step has its own Try, so a missing old
            ' .BAK does not stop the copy. The name is lowercased before the replace, so
            ' "Dades.XML" becomes "dades.BAK". RutaApl is joined to the name with no separator
            ' added, so it has to end with one.
            Try
                Kill(Me.RutaApl + nomFitx.ToLower.Replace(".xml", ".BAK"))
            Catch ex As Exception
            End Try
            Try
                FileCopy(Me.RutaApl + nomFitx, Me.RutaApl + nomFitx.ToLower.Replace(".xml", ".BAK"))
            Catch ex As Exception
            End Try
            Try
                Kill(Me.RutaApl + nomFitx)
            Catch ex As Exception
            End Try
        Catch ex As Exception
            Exit Sub
        End Try

        'Obtenim el numero d'operació mes gran. 
        Try
            Dim iop As Int32 = 0
            ' Finds the largest Operacio using late-bound comparisons; if LlibreMajor is missing,
            ' the Catch leaves íb1 at 0.
            For Each dr As DataRow In ds.Tables("LlibreMajor").Rows
                If dr.Item("Operacio") > iop Then
                    iop = dr.Item("Operacio")
                End If
            Next
            íb1 = iop
        Catch ex As Exception
        End Try
        Try
            'Obtenim el numero d'operació mes petit. 
            Dim iop As Int32 = íb1
            ' The search for the minimum starts from the maximum, so it can only go down; on an
            ' empty table both values stay 0.
            For Each dr As DataRow In ds.Tables("LlibreMajor").Rows
                If dr.Item("Operacio") < iop Then
                    iop = dr.Item("Operacio")
                End If
            Next
            íad = iop
        Catch ex As Exception
        End Try

        ' Example: operations 12 to 15 give íad = 12 and íb1 = 15, so the message reports 15 - 12
        ' + 1 = 4 operations. A single operation gets the shorter message.
        If íad <> 0 And íb1 <> 0 Then
            If íad = íb1 Then
                sOperacio = "Operació recuperada: " & íad & "."
            Else
                sOperacio = "Quantitat d'operacions recuperades: " & íb1 - íad + 1 & "." & vbCrLf & "Operacions recuperades de la " & íad & " a la " & íb1 & "."
            End If
        Else
            sOperacio = ""
        End If

        Try
            ' Select with a filter expression counts the draft rows; if the EstatOperacio column
            ' is absent, Select throws and sincon falls back to ".".
            If ds.Tables("LlibreMajor").Select("EstatOperacio='Esborrany'", "").Length > 0 Then
                sincon = ", dels quals " & ds.Tables("LlibreMajor").Select("EstatOperacio='Esborrany'", "").Length & " han passat al Esborrany del Major."
            Else
                sincon = "."
            End If
        Catch ex As Exception
            sincon = "."
        End Try

        'Mostrem missatge en cas que hi hagi incidències de cares a importació

        Dim TipusMessageBox As Integer = 0

        ' TotalRegInci counts rows sent to incidents during the import; any non-zero value
        ' switches the message icon from information to warning.
        If TotalRegInci > 0 Then
            sincon = sincon & vbCrLf & "Han passat a incidències " & TotalRegInci & " registres."
            TipusMessageBox = MsgBoxStyle.Exclamation
        Else
            TipusMessageBox = MsgBoxStyle.Information
        End If


        ' When rows were staged, the message is always shown. When none were staged, it is shown
        ' only if NumVenci > 0, or, for a saved-work backup, only when there are incidents to
        ' report.
        If mv = 0 Then
            If NumVenci > 0 Then
                MsgBox("Fitxer recuperat de l'empresa actual: " & nomFitx & vbCrLf & sOperacio, TipusMessageBox)
            Else
                'Si num venci = 0 i no tenim registres a major i venci vol dir que estem recuperant el backup de la feina desada . 
                If TotalRegInci > 0 Then
                    MsgBox("Fitxer recuperat de l'empresa actual: " & nomFitx & vbCrLf & "Han passat a incidències " & TotalRegInci & " registres." & vbCrLf & sOperacio, TipusMessageBox)
                End If
            End If
        Else
            MsgBox("Fitxer recuperat de l'empresa actual: " & nomFitx & vbCrLf & sOperacio, TipusMessageBox)
        End If

        ' Reset so the next import starts counting incidents from zero.
        TotalRegInci = 0

    End Sub

    ''' <summary>
    ''' EndEdit on every row commits any pending edits, so HasChanges can see them. With OkMerge set
    ''' and changes present, the DTPlaC adapter writes them and AcceptChanges marks them saved, so a
    ''' second call sends nothing. With OkMerge False, the prebuilt SqlPlaC statement runs through
    ''' con.ExecutaInsert. With OkMerge True and no changes, nothing is written.
    ''' </summary>
    Public Sub GuardarPlaCompte()
        Dim rx As Int32 = 0
        Dim iop As Int32 = 0
        'Teniem un camp timestemp amb valors Null, l'ha posat a '0000-00-00 00:00:00' el mysql. 
        For rx = iop To DsImportPlaCompte.PlaCompte.Rows.Count - 1
            DsImportPlaCompte.PlaCompte.Rows(rx).EndEdit()
        Next
        If DsImportPlaCompte.HasChanges And OkMerge Then

            Try


                Me.LProces.Text = "Guardant placompte"
                Me.LProces.Refresh()


                ' If Update throws, AcceptChanges is skipped, so the rows keep their pending
                ' state; the label is cleared and the error is shown.
                DTPlaC.Update(DsImportPlaCompte, "PlaCompte")
                DsImportPlaCompte.AcceptChanges()
            Catch ex As Exception
                Me.LProces.Text = ""
                Me.LProces.Refresh()
                MsgBox(ex.Message)

                Exit Sub
            End Try
        ElseIf OkMerge = False Then
            'Per recuperar fem servir una instrucció d'inserció directe.
            If SqlPlaC.Replace(" ", "") <> "" Then
                Me.LProces.Text = "Guardant placompte"
                Me.LProces.Refresh()

                Try
                    con.ExecutaInsert(SqlPlaC)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes every LlibreMajor row to the major table as multi-row INSERT statements of up to 50
    ''' rows each. Rows from a batch that fails are passed to incidenciaMajor. Callers get the
    ''' initial False of Coutput, since nothing in this body changes it.
    ''' </summary>
    Public Function ApuntsMDGuardarMajor() As Boolean
        Dim Coutput As Boolean = False
        Dim iNumIns As Int32 = 0
        Dim sSqlIns As String = ""
        Dim iOper As Int32 = 0
        Dim campos As String
        Dim ix As Int32
        'Comprovem les columnes que s'han de crear avant de guardar. 
        'Ho farem així per que algunes no existeixen o no tindran sempre el mateix nom. 
        campos = " (Operacio, Apunt, Dates, Moneda, Canvi, Compte, Clau, Debit, Venciment, EstatOperacio, Usuari, Credit, NomExercici, CentreCost, id, Concepte, Conciliat, DescCompte, Import, IdEmpresa, ContConci, NumAmortitzacio, Document, ImportMultiM, IGIValor, BaseImponible) "

        ' Any optional column the imported file lacks is added empty (DBNull), so the row(name)
        ' reads below find it instead of throwing.
        With ds.Tables("LlibreMajor").Columns
            If Not .Contains("Conciliat") Then
                .Add("Conciliat")
            End If
            If Not .Contains("ContConci") Then
                .Add("ContConci")
            End If
            If Not .Contains("NumAmortitzacio") Then
                .Add("NumAmortitzacio")
            End If
            If Not .Contains("Document") Then
                .Add("Document")
            End If
            If Not .Contains("EstatOperacio") Then
                .Add("EstatOperacio")
            End If
            If Not .Contains("CentreCost") Then
                .Add("CentreCost")
            End If
            If Not .Contains("Usuari") Then
                .Add("Usuari")
            End If
            If Not .Contains("Import") Then
                .Add("Import")
            End If
            If Not .Contains("Canvi") Then
                .Add("Canvi")
            End If
            If Not .Contains("ImportMultiM") Then
                .Add("ImportMultiM")
            End If
            If Not .Contains("Venciment") Then
                .Add("Venciment")
            End If
            If Not .Contains("IGIValor") Then
                .Add("IGIValor")
            End If
            If Not .Contains("BaseImponible") Then
                .Add("BaseImponible")
            End If
            If Not .Contains("Concepte") Then
                .Add("Concepte")
            End If

        End With

        For ix = 0 To ds.Tables("LlibreMajor").Rows.Count - 1
            Me.LProces.Refresh()
            Me.PRellotge.Refresh()
            Me.BEstat.Refresh()

            Try
                ' For rows with TipusMoneda "D", iOper remembers the last operation handled, so
                ' AfegirApuntMonedaX runs once per run of consecutive rows of the same operation.
                ' Example: operations 5, 5, 6 lead to calls for 5 and then 6. Any exception, such
                ' as a missing TipusMoneda column, is swallowed.
                If ds.Tables("LlibreMajor").Rows(ix)("TipusMoneda") Is DBNull.Value = False Then
                    If ds.Tables("LlibreMajor").Rows(ix)("TipusMoneda") = "D" Then
                        If iOper <> ds.Tables("LlibreMajor").Rows(ix)("Operacio") Then
                            iOper = ds.Tables("LlibreMajor").Rows(ix)("Operacio")
                            AfegirApuntMonedaX(iOper)
                        Else

                        End If

                    End If

                End If
            Catch ex As Exception

            End Try

            ' The first tuple has no leading comma and later ones are prefixed with ", ". Mode 1
            ' values go in unquoted, while mode 2 values are wrapped in the quotes of the
            ' surrounding literals. Compte has its spaces removed, and Document comes from
            ' campDocument for every row, not from the row itself.
            If String.IsNullOrEmpty(sSqlIns) Then
                Try
                    sSqlIns = "(" & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("Operacio"), 1) & _
                    "," & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("Apunt"), 1) & _
                    ",'" & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("Dates"), 2) & _
                    "','" & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("Moneda"), 2) & _
                    "'," & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("Canvi"), 1) & _
                    ",'" & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("Compte"), 2).ToString.Replace(" ", "") & _
                    "','" & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("Clau"), 2) & _
                    "'," & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("Debit"), 1) & _
                    ",'" & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("Venciment"), 2) & _
                    "','" & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("EstatOperacio"), 2) & _
                    "','" & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("Usuari"), 2) & _
                    "'," & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("Credit"), 1) & _
                    ",'" & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("NomExercici"), 2) & _
                    "','" & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("CentreCost"), 2) & _
                    "',Null,'" & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("Concepte"), 2) & _
                    "','" & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("Conciliat"), 2) & _
                    "','" & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("DescCompte"), 2) & _
                    "'," & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("Import"), 1) & _
                    "," & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("IdEmpresa"), 1) & _
                    "," & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("ContConci"), 1) & _
                    "," & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("NumAmortitzacio"), 1) & _
                    ",'" & NullsObj(Me.campDocument, 2) & _
                    "'," & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("ImportMultiM"), 1) & _
                    ", " & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("IGIValor"), 1) & _
                    ", " & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("BaseImponible"), 1) & ")"
                Catch ex As Exception
                End Try
            Else
                ' If building a tuple throws, that row is left out of sSqlIns but is still counted
                ' in iNumIns below.
                Try
                    sSqlIns = sSqlIns & ", (" & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("Operacio"), 1) & _
                    "," & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("Apunt"), 1) & _
                    ",'" & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("Dates"), 2) & _
                    "','" & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("Moneda"), 2) & _
                    "'," & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("Canvi"), 1) & _
                    ",'" & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("Compte"), 2).ToString.Replace(" ", "") & _
                    "','" & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("Clau"), 2) & _
                    "'," & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("Debit"), 1) & _
                    ",'" & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("Venciment"), 2) & _
                    "','" & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("EstatOperacio"), 2) & _
                    "','" & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("Usuari"), 2) & _
                    "'," & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("Credit"), 1) & _
                    ",'" & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("NomExercici"), 2) & _
                    "','" & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("CentreCost"), 2) & _
                    "',Null,'" & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("Concepte"), 2) & _
                    "','" & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("Conciliat"), 2) & _
                    "','" & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("DescCompte"), 2) & _
                    "'," & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("Import"), 1) & _
                    "," & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("IdEmpresa"), 1) & _
                    "," & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("ContConci"), 1) & _
                    "," & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("NumAmortitzacio"), 1) & _
                    ",'" & NullsObj(Me.campDocument, 2) & _
                    "'," & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("ImportMultiM"), 1) & _
                    ", " & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("IGIValor"), 1) & _
                    ", " & NullsObj(ds.Tables("LlibreMajor").Rows(ix)("BaseImponible"), 1) & ")"
                Catch ex As Exception
                End Try

            End If

            iNumIns = iNumIns + 1

            ' On a failed batch, the last 50 row positions go to incidents. Example: ix = 99
            ' covers rows 50 to 99. Rows whose state is Deleted are skipped.
            If iNumIns = 50 Then
                Me.LProces.Text = "Guardant el llibre major"
                Me.LProces.Refresh()
                Try
                    con.ExecutaInsert("Insert into major " & campos & " Values " & sSqlIns)
                Catch ex As Exception
                    For iInc As Int32 = ix - iNumIns + 1 To ix
                        If ds.Tables("LlibreMajor").Rows(iInc).RowState <> DataRowState.Deleted Then incidenciaMajor(ds.Tables("LlibreMajor").Rows(iInc), 0)
                    Next
                End Try
                ' Clearing the buffer and the counter starts the next batch.
                sSqlIns = ""
                iNumIns = 0
            End If
        Next
        Me.LProces.Text = "Guardant el llibre major"
        Me.LProces.Refresh()
        ' Flushes the remainder. Example: with 120 rows, batches are sent at ix 49 and 99, leaving
        ' iNumIns = 20; if this insert fails, rows 100 to 119 go to incidents.
        If Not String.IsNullOrEmpty(sSqlIns.Replace(" ", "")) Then
            Try
                con.ExecutaInsert("Insert into major " & campos & "  Values " & sSqlIns)
            Catch ex As Exception
                For iInc As Int32 = ds.Tables("LlibreMajor").Rows.Count - iNumIns To ds.Tables("LlibreMajor").Rows.Count - 1
                    If ds.Tables("LlibreMajor").Rows(iInc).RowState <> DataRowState.Deleted Then incidenciaMajor(ds.Tables("LlibreMajor").Rows(iInc), 0)
                Next
            End Try
        End If
        Return Coutput

    End Function

    ''' <summary>
    ''' Returns the highest Id in major, or 0 when the table is empty or the query fails. The reader
    ''' is closed on both the normal path and the error path.
    ''' </summary>
    Private Function MaxIdTaulaMajor() As Integer
        Dim V As Integer = 0
        Dim dr As MySqlDataReader = Nothing
        Try
            dr = con.executaSelect("Select Max(Id) From major")
            ' MAX returns a single row, which is NULL on an empty table, so the IsDBNull check
            ' leaves V at 0.
            If dr.HasRows Then
                While dr.Read
                    If dr.IsDBNull(0) = False Then
                        V = dr.GetInt64(0)
                    End If
                End While
            End If
            If dr Is Nothing = False Then dr.Close()
        Catch ex As Exception
            Try
                If dr Is Nothing = False Then dr.Close()
            Catch ex2 As Exception
            End Try
        End Try
        Return V
    End Function

#End Region

#End Region

End Class
