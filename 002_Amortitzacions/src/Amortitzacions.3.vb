' Drives the fixed-asset amortisation form, reading and writing the MySQL amortitzacions tables
' through the shared connection con. On load the form checks that a company and an exercise are
' set. When first shown it fills reference data, works out the next amortisation number and loads
' that amortisation's rows into the bound dataset. The same helpers are called again when the form
' is cleared. On closing it may offer to save, then releases the connection and the calculator.
' Loading an amortisation's rows also rebuilds the adapter and command builder, and sets the state
' combo, the lock on the number field and, for a new number, two blank rows.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Ajudes.Rutina
Imports Log
Partial Public Class Amortitzacions
    Inherits System.Windows.Forms.Form

#Region "Events"

    ''' <summary>
    ''' Both exit flags are reset first. TreureFilesKoSortir runs before the check on HasChanges.
    ''' </summary>
    Private Sub Amortitzacions_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        flagSortir = False
        flagSortir2 = False
        TreureFilesKoSortir()

        If DSAmortitzacions.HasChanges Then
            Try
                If Me.UGAmortitzacions.Rows.Count > 0 Then
                    ' VB's And binds tighter than Or. The close therefore skips the save prompt
                    ' when cell 6 or cell 18 is null, or when cells 7 and 16 are both null.
                    If UGAmortitzacions.Rows(0).Cells(6).Value Is DBNull.Value Or UGAmortitzacions.Rows(0).Cells(7).Value Is DBNull.Value And UGAmortitzacions.Rows(0).Cells(16).Value Is DBNull.Value Or UGAmortitzacions.Rows(0).Cells(18).Value Is DBNull.Value Then
                        ' An Exit Sub here, or in the two branches below, also skips closing the
                        ' connection and the calculator further down.
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
            Catch ex As NullReferenceException
                Exit Sub
            End Try
            Dim Dialeg As Integer
            Dialeg = MsgBox("Guardar abans de sortir?", MsgBoxStyle.YesNo)
            If Dialeg = vbYes Then
                GuardarCanvis()
            End If
        End If
        ' Each cleanup step has its own Try, so a failure in one never stops the others or the
        ' close itself.
        Try
            If Not con Is Nothing Then
                con.TancaCon()
            End If
        Catch ex As Exception

        End Try
        Try
            Calculadora.Close()
        Catch
        End Try
        Try
            GC.Collect()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Amortitzacions_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F5 opens the calculator, Ctrl+S calls guarda and Ctrl+N calls netejaTot. Other keys are
        ' ignored.
        If e.KeyCode = Keys.F5 Then
            obrirCalc()
        ElseIf e.Control Then
            If e.KeyCode = Keys.S Then
                guarda()
            ElseIf e.KeyCode = Keys.N Then
                netejaTot()
            End If
        End If
    End Sub

    Private Sub Amortitzacions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form closes if no company is selected (id 0) or if reading the global throws. The
        ' exercise name below gets the same check for an empty string.
        Try
            idEmpresa = GV.GVIdEmpresa
            If idEmpresa = 0 Then
                Me.Close()
            End If
        Catch ex As Exception
            Me.Close()
        End Try
        Try
            NomExercici = GV.GVNomExercici
            If NomExercici = "" Then
                Me.Close()
            End If
        Catch ex As Exception
            Me.Close()

        End Try
    End Sub


    Private Sub Amortitzacions_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Cursor.Current = Cursors.WaitCursor
        CBLineal.SelectedIndex = 0
        CBTipus.SelectedIndex = 2
        ' OmplirDSDadesGrals shows its own message for each missing reference table before it
        ' returns False.
        If OmplirDSDadesGrals() = False Then
            ' Close does not stop this handler, so it is left here explicitly.
            Me.Close()
            Cursor.Current = Cursors.Default
            Exit Sub
        Else
            OmplirDsDadesGrals2()
            Me.TXTNumAmortitzacio.Text = PosarNumOperacio()

            ' The grouped list of amortisation numbers feeds BindingSource1. MoveLast then places
            ' it on the newest number.
            OmplirDsAmortitzacionsG("Select NumAmortitzacio,IdEmpresa,EstatOperacio,Usuari From amortitzacions Where IdEmpresa=" & GV.GVIdEmpresa & " Group by numamortitzacio")
            BindingSource1.MoveLast()
            ' contOperacio was just set by PosarNumOperacio. If no rows exist yet for it, this
            ' call locks the number field and adds blank rows.
            omplirDSAmortitzacions("Select * From amortitzacions Where idempresa=" & idEmpresa & " And NumAmortitzacio=" & contOperacio)
            OmplirDsMarques("Select * From marcaamortitzacions Where NumAmortitzacio=" & contOperacio & " And IdEmpresa=" & idEmpresa)
            LdivA.Text = 1
        End If
        Cursor.Current = Cursors.Default
        ' This only changes the dates when the number field is locked, which happens for a new,
        ' empty amortisation.
        PosarDatesExercici()
        Me.Text = Me.Text & " - " & con.getNomEmpresa

        ' The configuration row is guaranteed here, because OmplirDSDadesGrals returned False when
        ' Configuracio was empty. CCVisible is True when CentreCost equals 1.
        CCVisible = DSGralDades.Configuracio.Rows(0)("CentreCost").ToString = 1
    End Sub

#End Region

#Region "Metodes"
    Private Function PosarNumOperacio() As Integer
        ' The next number is one past the highest stored for the company. For example, if the
        ' highest is 7 the result is 8. With no rows at all it is 1. The result is also stored in
        ' contOperacio.
        Dim maxOp As Integer = 0
        Dim MaxTxt As String = ""
        '----------------------Obtindre el maxim numero de operacio
        If OmplirDsAmortitzacionsG("Select * From amortitzacions Where IdEmpresa=" & GV.GVIdEmpresa & " Group by numamortitzacio") Then
            maxOp = CInt(DSGralDades2.Amortitzacions.Compute("MAX(NumAmortitzacio)", ""))
            maxOp += 1
        Else
            maxOp = 1
        End If
        contOperacio = maxOp
        Return maxOp
    End Function
    Private Sub posar5FilesNoves(ByVal xFiles As Integer)
        Dim xOp As Integer = 0
        ' The loop runs from xFiles to xFiles+1, so each call adds two rows. The first column of
        ' each row is contOperacio, and AltresDadesFila gets each row index.
        Dim xInici As Integer = 0 + xFiles
        Dim xFinal As Integer = 1 + xFiles
        For xOp = xInici To xFinal
            DSAmortitzacions.Amortitzacions.Rows.Add(contOperacio)
            AltresDadesFila(xOp)
        Next
    End Sub

    Private Sub CalculMesos()


        ' The month count includes both ends. For example, from January to December of one year,
        ' DateDiff gives 11 in absolute value, plus 1 makes 12. Swapping the two dates gives the
        ' same result.
        Me.TXTNumeroMesos.Text = Math.Abs(DateDiff(DateInterval.Month, Me.DataFinal.Value, Me.DataInicial.Value)) + 1


    End Sub
    Private Function CalculQuota(ByVal Numes As Integer, ByVal TValor As Decimal) As Double
        ' A zero month count returns 0 instead of dividing.
        Dim TotalAmort As Decimal = 0
        If Numes <> 0 Then
            TotalAmort = TValor / Numes
        End If

        ' The result is the absolute value, rounded to two decimals by formatting and then
        ' converted back. For example, a value of 1200 over 12 months gives 100.00.
        Return Math.Abs(TotalAmort).ToString("N2")
    End Function
    ''' <summary>
    ''' OmplirdsplaCompte(Filtrec As String)--retorn boolean
    ''' Descripció: Omple dataset de disseny DSGralDades dintre del grup de dades general amb la taula placompte
    ''' </summary>
    ''' <param name="FiltreC">El nom del filtre del compte</param>
    ''' <returns>Boolean</returns>
    Private Function omplirdsplacompte(ByVal FiltreC As String) As Boolean
        Dim ComptesOmplits = False
        ' FiltreC is inserted directly before the parenthesised exercise/company condition. A
        ' non-empty filter must therefore end with a connective such as "And", while an empty one
        ' leaves just that condition.
        DTDades = New MySqlDataAdapter("Select * From placompte Where " & FiltreC & " (NomExercici=@NomExercici And idempresa=" & idEmpresa & ")", con.myCon)
        DTDades.SelectCommand.Parameters.AddWithValue("@NomExercici", NomExercici)
        DSGralDades.PlaCompte.Clear()
        ComptesOmplits = DTDades.Fill(DSGralDades, "PlaCompte") > 0
        Return ComptesOmplits
    End Function

    Private Function OmplirDSDadesGrals() As Boolean
        ' Every table is loaded even after one comes back empty, so all missing-data messages
        ' appear together. An empty cost-centre table is allowed and does not set the result to
        ' False.
        Dim Omplir As Boolean = True
        DSGralDades.EnforceConstraints = False
        DSGralDades.Conceptes.Clear()
        DTDades = New MySqlDataAdapter("Select * From concepte Where NomExercici=@NomExercici And idempresa=" & idEmpresa, con.myCon)
        DTDades.SelectCommand.Parameters.AddWithValue("@NomExercici", NomExercici)
        If DTDades.Fill(DSGralDades, "Conceptes") <= 0 Then
            Omplir = False
            MsgBox("No hi ha conceptes")
        End If
        DSGralDades.Moneda.Clear()
        DTDades = New MySqlDataAdapter("Select * From moneda Where NomExercici=@NomExercici And idempresa=" & idEmpresa, con.myCon)
        DTDades.SelectCommand.Parameters.AddWithValue("@NomExercici", NomExercici)
        If DTDades.Fill(DSGralDades, "Moneda") <= 0 Then
            Omplir = False
            MsgBox("No hi ha fitxer de monedes")
        End If
        DSGralDades.Exercicis.Clear()
        DTDades = New MySqlDataAdapter("Select * From exercicis Where NomExercici=@NomExercici And idempresa=" & idEmpresa, con.myCon)
        DTDades.SelectCommand.Parameters.AddWithValue("@NomExercici", NomExercici)
        If DTDades.Fill(DSGralDades, "Exercicis") <= 0 Then
            Omplir = False
            MsgBox("No hi ha exercicis")
        End If
        DSGralDades.CentreCost.Clear()
        DTDades = New MySqlDataAdapter("Select * From centrecostos Where idempresa=" & idEmpresa, con.myCon)
        If DTDades.Fill(DSGralDades, "CentreCost") <= 0 Then
        End If
        DSGralDades.Configuracio.Clear()
        DTDades = New MySqlDataAdapter("Select * From configuracio Where idempresa=" & idEmpresa, con.myCon)
        If DTDades.Fill(DSGralDades, "Configuracio") <= 0 Then
            Omplir = False
            MsgBox("No hi ha configuració")
        End If

        Return Omplir
    End Function
    Private Function OmplirDSDadesAmortitzacions() As Boolean
        Dim Omplir As Boolean = True
        Try
            DSGralDades.EnforceConstraints = False

            ' The Amortitzacions table is not cleared first, so each call adds rows to what is
            ' already there. Any exception makes the result False.
            DTDades = New MySqlDataAdapter("Select * From amortitzacions Where idempresa=" & GV.GVIdEmpresa & " order by numamortitzacio, apunt", con.myCon)
            If DTDades.Fill(DSGralDades, "Amortitzacions") > 0 Then
                Omplir = True
            Else
                Omplir = False
            End If
        Catch ex As Exception
            Omplir = False
        End Try

        Return Omplir
    End Function
    Private Function OmplirDsMajor(ByVal txtSql As String) As Boolean

        Dim Omplir As Boolean = False
        Try
            ' The clear has its own Try, so a missing table does not stop the fill. The query text
            ' comes whole from the caller.
            DSGralDades.Tables("MajorAmortitzacio").Clear()
        Catch ex As Exception

        End Try
        Try
            DSGralDades.EnforceConstraints = False

            DTDades = New MySqlDataAdapter(txtSql, con.myCon)
            If DTDades.Fill(DSGralDades, "MajorAmortitzacio") > 0 Then
                Omplir = True
            Else
                Omplir = False
            End If
        Catch ex As Exception
            Omplir = False
        End Try

        Return Omplir
    End Function
    Private Sub OmplirDsMarques(ByVal TXTSql As String)
        Dim DTAmortitzacioM As MySqlDataAdapter
        Dim Trobo As Integer = 0
        Try
            ' The marks table is cleared before filling. Afterwards the recovered-months grid is
            ' sorted by AnoGrid, newest first, and the summary grid is rebuilt. Any exception is
            ' swallowed, which skips both steps.
            DSGralDades.MarcaAmortitzacions.Clear()
            DTAmortitzacioM = New MySqlDataAdapter(TXTSql, con.myCon)

            DTAmortitzacioM.Fill(DSGralDades, "MarcaAmortitzacions")
            DGMesosRecuperats.Sort(DGMesosRecuperats.Columns("AnoGrid"), System.ComponentModel.ListSortDirection.Descending)
            GraellaResum()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' An empty query returns False without touching the dataset. Otherwise the adapter and command
    ''' builder are rebuilt for this query.
    ''' </summary>
    Private Function omplirDSAmortitzacions(ByVal TXTSql As String)
        Dim OmplirDs As Boolean = True, TrobatDades As Integer = 0, Files As Integer = 0
        If Not String.IsNullOrEmpty(TXTSql) Then
            Try
                DSAmortitzacions.EnforceConstraints = False
                DSAmortitzacions.Amortitzacions.Clear()
                DTAmo = New MySqlDataAdapter(TXTSql, con.myCon)
                CBAmo = New MySqlCommandBuilder(DTAmo)
                ' SetAllValues False makes the generated UPDATE statements set only changed
                ' columns. OverwriteChanges makes them match rows by primary key alone.
                CBAmo.SetAllValues = False
                CBAmo.ConflictOption = System.Data.ConflictOption.OverwriteChanges
                TrobatDades = DTAmo.Fill(DSAmortitzacions, "Amortitzacions")
                If DSAmortitzacions.Amortitzacions.Rows.Count > 0 Then
                    'estat operacio
                    Estat = DSAmortitzacions.Amortitzacions.Rows(0).Item("EstatOperacio")
                    LlegirDades()
                    SelEstatAmortitzacio(Estat)
                Else
                    Estat = "ESBORRANY"
                    SelEstatAmortitzacio(Estat)
                End If


            Catch ex As Exception
                ' On an exception, False is returned before the blank rows are added and before
                ' the type combo is reloaded.
                Return False
            End Try
            If TrobatDades > 0 Then
            Else
                ' No stored rows means a new amortisation: the number is locked and two empty rows
                ' are added.
                Me.TXTNumAmortitzacio.ReadOnly = True
                posar5FilesNoves(0)

            End If
            carregarCBTipus()
            OmplirDs = True
            Return OmplirDs
        Else
            OmplirDs = False
            Return OmplirDs
        End If


    End Function

    Private Function obtenirMaxOp() As Integer
        Dim resultat As Integer, DTAmor As MySqlDataAdapter, DSMAmo As DataSetGeneral.DatasetGral
        DSMAmo = New DataSetGeneral.DatasetGral
        Try
            DSMAmo.EnforceConstraints = False
            ' When the company has no rows, MAX returns NULL. CInt then throws, and the Catch
            ' returns 0.
            DTAmor = New MySqlDataAdapter("Select Max(NumAmortitzacio) From amortitzacions Where IdEmpresa=" & idEmpresa, con.myCon)
            If DTAmor.Fill(DSMAmo, "NumAmo") > 0 Then
                resultat = CInt(DSMAmo.Tables("NumAmo").Rows(0)(0))
            End If
        Catch ex As Exception
            Return 0

        End Try
        Return resultat
    End Function

    ''' <summary>
    ''' Descripció:Omple l'objecta dataset de la forma Amortitzacions per poder buscar quin numamortitzacio es el seguent a insertar
    ''' </summary>
    ''' <returns>boolea</returns>
    Private Function OmplirDsAmortitzacionsG(ByVal Consulta As String) As Boolean
        Dim Omplir = False
        ' The table is cleared before the query runs, so after a failure it stays empty. Only
        ' MySqlException is caught, and it shows a message.
        DSGralDades2.Amortitzacions.Clear()
        Try
            DSGralDades2.EnforceConstraints = False
            DTM = New MySqlDataAdapter(Consulta, con.myCon)
            If DTM.Fill(DSGralDades2, "Amortitzacions") > 0 Then
                Omplir = True
            Else
                Omplir = False
            End If
        Catch ex As MySqlException
            Omplir = False
            MsgBox("No s'ha pogut carregar les dades temporals de les amortitzacions")
        End Try
        Return Omplir
    End Function

    Private Function OmplirDsDadesGrals2() As Boolean
        Dim Omplir As Boolean = True
        Try
            DSGralDades.EnforceConstraints = False

            ' Moneda is not cleared here before filling, unlike in OmplirDSDadesGrals.
            DTDades = New MySqlDataAdapter("Select * From moneda Where NomExercici=@NomExercici And idempresa=" & idEmpresa, con.myCon)
            DTDades.SelectCommand.Parameters.AddWithValue("@NomExercici", NomExercici)
            If DTDades.Fill(DSGralDades, "Moneda") <= 0 Then
                Omplir = False
                MsgBox("No hi ha fitxer de monedes")
            End If
        Catch ex As Exception
            Omplir = False
        End Try
        Return Omplir
    End Function

    ''' <summary>
    ''' Retorna una cadena de zeros segons la llargada del text
    ''' </summary>
    ''' <param name="txt">Cadena de text</param>
    ''' <returns>cadena de zeros</returns>
    Public Function establirZeros(ByVal txt As String) As String

        ' The loop runs 8 − length times, giving 9 − length zeros in all. For example, a
        ' 5-character text gives "0000". Texts of 8 or more characters give a single "0".
        Dim zeros As String = "0", xi As Integer = 0
        For xi = 0 To (7 - txt.Length)
            zeros &= 0
        Next
        Return zeros
    End Function
    Public Function establirZeros2(ByVal txt As String) As String

        ' Same computation as establirZeros.
        Dim zeros As String = "0", xi As Integer = 0
        For xi = 0 To (7 - txt.Length)
            zeros &= 0
        Next
        Return zeros
    End Function

    Public Sub blockControls()
        ' Index 1 is the draft state, as mapped in SelEstatAmortitzacio.
        TxtEstat.SelectedIndex = 1
        Me.TXTNumAmortitzacio.ReadOnly = True
        BindingSource1.MoveLast()
    End Sub

    ''' <summary>
    ''' Converteix la màscara del compte al format del control de text amb màscara
    ''' </summary>
    ''' <param name="txt">Cadena de text</param>
    ''' <returns>Màscara del compte comptable</returns>
    Public Function MascaraCompte(ByVal txt As String) As String
        ' Escaping 9 makes it a literal digit in the mask, and # becomes C. For example, "###.99"
        ' becomes "CCC.\9\9".
        txt = txt.Replace("9", "\9")
        txt = txt.Replace("#", "C")

        Return txt
    End Function

    Public Function Mascara(ByVal txt As String) As String
        ' The existing mask letters are escaped before # and @ are turned into 9 and C, so the new
        ' characters stay active. For example, "##9@" becomes "99\9C".
        txt = txt.Replace("A", "\A")
        txt = txt.Replace("a", "\a")
        txt = txt.Replace("c", "\c")
        txt = txt.Replace("C", "\C")
        txt = txt.Replace("n", "\n")
        txt = txt.Replace("N", "\N")
        txt = txt.Replace("L", "\L")
        txt = txt.Replace("9", "\9")
        txt = txt.Replace("#", "9")
        txt = txt.Replace("@", "C")

        Return txt
    End Function


    Private Sub PosarDatesExercici()
        ' The dates are reset only when the number field is locked, meaning a new amortisation is
        ' being entered.
        If Me.TXTNumAmortitzacio.ReadOnly Then
            Me.DataInicial.Value = Rutina.donamDataMinExer()
            Me.DataFinal.Value = Rutina.donamDataMaxExer()
            Me.DataCompra.Value = Me.DataInicial.Value
        End If
    End Sub
    Private Sub natejaTot()
        TotalSumary = 0
        conCadena = ""
        FechaTemp = Nothing
        FechaTemp2 = Nothing
        FlagDebit = False
        FlagCredit = False
        EstatComptes = 0
        Me.TxtCompteIm.Text = ""
        Me.TXTDescCompteIm.Text = ""
        Me.TXTCompte.Text = ""
        Me.TXTDescCompte.Text = ""
        Me.TXTDescriptiu.Text = ""
        Me.TXTCuotaMensual.Text = ""
        Me.TxtValorCompra.Text = ""
        Me.TXTNumeroMesos.Text = ""

        Me.TxtValor.Text = ""
        Me.CBTipus.SelectedIndex = 2
        Me.CBLineal.SelectedIndex = 0
        Me.TxtEstat.SelectedIndex = 1
        Me.DataInicial.Value = Rutina.donamDataMinExer()
        ' When the number field is locked, the PosarDatesExercici call at the end overwrites this
        ' month-end date with the plain exercise end date.
        Me.DataFinal.Value = getUltimDiaMes(Rutina.donamDataMaxExer())
        Me.DataCompra.Value = Me.DataInicial.Value

        cbxParada.Checked = False
        tbComentari.Text = ""

        Try
            DSGralDades.MarcaAmortitzacions.Clear()
        Catch ex As Exception

        End Try

        Try
            DSGralDades.ResumAmortitzacio.Clear()
        Catch ex As Exception

        End Try
        Me.CBLineal.SelectedIndex = 0
        Me.CBTipus.SelectedIndex = 2
        conCompte = ""
        descriptiu = ""
        OmplirDsAmortitzacionsG("Select NumAmortitzacio,IdEmpresa,EstatOperacio,Usuari From amortitzacions Where IdEmpresa=" & GV.GVIdEmpresa & " Group by numamortitzacio")
        DSAmortitzacions.Amortitzacions.Clear()
        ' For a locked number, PosarNumOperacio sets contOperacio, and then ini may change it
        ' again from the latest stored amortisation.
        If TXTNumAmortitzacio.ReadOnly Then
            PosarNumOperacio()
            ini(0, 0)
        End If

        ' The rows are loaded for whatever contOperacio is now. If there are none, the field is
        ' locked again and two blank rows are added.
        omplirDSAmortitzacions("Select * From amortitzacions Where numamortitzacio=" & contOperacio & " And IdEmpresa=" & idEmpresa & "  order by numamortitzacio, apunt")

        Me.TxtCompteIm.Focus()
        OmplirDSDadesGrals()
        conCadena = ""
        Try
            ' BindingSource1 is moved to the number now shown. If the number is not found, any
            ' exception from the move is swallowed.
            BindingSource1.Position = BindingSource1.Find("NumAmortitzacio", Me.TXTNumAmortitzacio.Text)
        Catch ex As Exception

        End Try
        PosarDatesExercici()

    End Sub
    Private Sub natejatot2()

        ' Resets the running totals and flags and clears the loaded rows. Unlike natejaTot, it
        ' does not reload anything.
        TotalSumary = 0
        conCadena = ""
        FechaTemp = Nothing
        EstatComptes = 0
        FlagDebit = False
        FlagCredit = False
        TotalSumaryOk = 0
        TotalDebitSumary = 0
        TotalCreditSumary = 0
        PosarDatesExercici()

        conCompte = ""
        DSAmortitzacions.Amortitzacions.Clear()

    End Sub
    Private Sub SelEstatAmortitzacio(ByVal txt As String)

        ' The match ignores case. Diari maps to 0, esborrany to 1 and tancat to 2, and any other
        ' text falls back to 1.
        Dim Estat2 As String = txt.ToLower
        Select Case Estat2
            Case "esborrany"
                TxtEstat.SelectedIndex = 1
            Case "tancat"
                TxtEstat.SelectedIndex = 2
            Case "diari"
                TxtEstat.SelectedIndex = 0
            Case Else
                TxtEstat.SelectedIndex = 1
        End Select

        TxtEstat.Refresh()
    End Sub

    Public Sub ini(ByVal idopc As Integer, ByVal x As Integer)

        Dim dataset2 As New DataSet
        ' The aggregate query always returns one row. It gives the debit−credit balance, the
        ' number and the highest entry (apunt) of the company's latest amortisation.
        DTempIni = New MySqlDataAdapter("Select Sum(debit)-Sum(credit),max(NumAmortitzacio), Max(Apunt) From amortitzacions Where NumAmortitzacio=(Select Max(NumAmortitzacio) From amortitzacions Where IdEmpresa=" & idEmpresa & ") and Idempresa=" & GV.GVIdEmpresa, con.myCon)
        DTempIni.Fill(dataset2, "IniTaula")
        Dim TotalI As Double
        If idopc = 0 Then

            ' NULL aggregates, meaning no rows, give a balance of 0, a number of 0 and an entry of
            ' 1.
            If dataset2.Tables(0).Rows(0).Item(0) IsNot DBNull.Value Then
                TotalI = dataset2.Tables(0).Rows(0).Item(0)
            Else
                TotalI = 0
            End If
            If dataset2.Tables(0).Rows(0).Item(1) IsNot DBNull.Value Then
                contOperacio = dataset2.Tables(0).Rows(0).Item(1)
            Else
                contOperacio = 0
            End If
            If dataset2.Tables(0).Rows(0).Item(2) IsNot DBNull.Value Then
                contApunt = dataset2.Tables(0).Rows(0).Item(2)
            Else
                If dataset2.Tables(0).Rows(0).Item(2) Is DBNull.Value Then
                    contApunt = 1
                Else
                    contApunt = 1
                End If
            End If

            ' A zero balance moves on to a new number with entry 1. For example, latest number 4
            ' with debit 100 and credit 100 gives number 5, entry 1. Debit 100 and credit 60 keeps
            ' number 4 and uses the highest entry plus one.
            If TotalI = 0 Then 'No te apunts ha de incrementar al seguent numamortitzacio
                contOperacio += 1
                Me.TXTNumAmortitzacio.Text = contOperacio
                contApunt = 1
            Else
                Me.TXTNumAmortitzacio.Text = contOperacio
                contApunt += 1
            End If
        Else
            ' With any idopc other than 0, nothing is read and only the entry counter goes up by
            ' one.
            If contApunt = 0 Then
                contApunt += 1
            Else
                contApunt += 1
            End If
        End If

        dataset2.Dispose()

        ' If the chosen number is already in DSGralDades and its third column is not a draft, the
        ' number is bumped once more. This happens only while the field is locked.
        If DSGralDades.Amortitzacions.FindByNumAmortitzacio(contOperacio) IsNot Nothing Then
            If Me.TXTNumAmortitzacio.ReadOnly Then
                If DSGralDades.Amortitzacions.FindByNumAmortitzacio(contOperacio)(2).ToString.ToLower() <> "esborrany" Then
                    contOperacio += 1
                    Me.TXTNumAmortitzacio.Text = contOperacio
                End If
            End If

        End If

    End Sub

#End Region


End Class
