Imports MySql.Data.MySqlClient
Imports System.Security.Cryptography
Imports System.Drawing.Printing
Imports ClassesBd.RutinesUtilitaris
Imports System.Data.OleDb
Imports System.Text.RegularExpressions

Partial Public Class EntradaDades
    Inherits System.Windows.Forms.Form

    Public Shared ajuda(1) As String

    Private Function AfegirApuntsMultimoneda(Estat As Boolean) As Boolean
        Dim valor As String = ""
        Dim fila As System.Data.DataRow
        Dim filaB As System.Data.DataRow
        Dim tmg As String = ""
        Dim idx As Integer = 0
        Dim filesDivA() As DataRow
        Dim filesDivB() As DataRow
        'Creem els apunts en euros per les vendes de moneda extrangera
        'treiem els apunts multimoneda de l'apunt actual en la moneda a convertir
        'I creem els nous apunts de la moneda principal
        If Rutines.getComptePDC() = 0 Then
            ' Zero means the account is not configured. Nothing is added and the caller gets
            ' False, the only False return.
            MsgBox("Falta configurar el compte de pèrdues i guanys de canvi en Utilitaris > Configuració")
            Return False
        End If
        idx = Rutines.getComptePDC()
        ' Example: with account 7680 and LDivB "5" the account is "768005". When Estat is set the
        ' suffix is always "01". The second pass swaps this, using the LdivA suffix when Estat is
        ' set.
        If Estat Then tmg = idx.ToString + "01" Else tmg = idx.ToString + retornaTextDosDigits(LDivB.Text)
        ' Select returns an array taken at this moment, so the TM rows added in this loop, which
        ' carry the same currency, are not visited again.
        filesDivA = DsMajorEdit.LlibreMajor.Select("Moneda='" & LdivA.Text & "'")

        For cont As Integer = 0 To filesDivA.Length - 1
            fila = filesDivA(cont)
            If Not fila("Debit") Is DBNull.Value Then
                ' A zero debit falls through to the credit test. A row with neither amount adds
                ' nothing.
                If fila("Debit") <> 0 Then 'Ha de generar la contrapartida en l'euro
                    'Posem l'apunt de multidivisa
                    Me.DsMajorEdit.LlibreMajor.Rows.Add(fila("Operacio"), fila("Apunt"), fila("Dates"), fila("Moneda"), fila("Canvi"), tmg, "TM", Nothing, _
                                                        fila("Venciment"), fila("EstatOperacio"), fila("Usuari"), fila("Debit"), fila("NomExercici"), fila("CentreCost"), _
                                                        Nothing, "Tractament automàtic multidivisa", fila("Conciliat"), "DIFERÈNCIES DE CANVI", fila("Import"), fila("IdEmpresa"), fila("ContConci"))

                Else   'Deu estar al credit
                    If Not fila("Credit") Is DBNull.Value Then
                        ' The credit amount goes in the slot the debit branch leaves as Nothing,
                        ' and the debit slot gets Nothing. The argument order must match the
                        ' LlibreMajor column order.
                        Me.DsMajorEdit.LlibreMajor.Rows.Add(fila("Operacio"), fila("Apunt"), fila("Dates"), fila("Moneda"), fila("Canvi"), tmg, "TM", _
                                                        fila("Credit"), fila("Venciment"), fila("EstatOperacio"), fila("Usuari"), Nothing, fila("NomExercici"), _
                                                       fila("CentreCost"), Nothing, _
                                                        "Tractament automàtic multidivisa", fila("Conciliat"), "DIFERÈNCIES DE CANVI", fila("Import"), fila("IdEmpresa"), fila("ContConci"))
                    End If
                End If
            Else
                If Not fila("Credit") Is DBNull.Value Then
                    Me.DsMajorEdit.LlibreMajor.Rows.Add(fila("Operacio"), fila("Apunt"), fila("Dates"), fila("Moneda"), fila("Canvi"), tmg, "TM", _
                                                        fila("Credit"), fila("Venciment"), fila("EstatOperacio"), fila("Usuari"), Nothing, fila("NomExercici"), _
                                                       fila("CentreCost"), Nothing, _
                                                        "Tractament automàtic multidivisa", fila("Conciliat"), "DIFERÈNCIES DE CANVI", fila("Import"), fila("IdEmpresa"), fila("ContConci"))
                End If
            End If

        Next
        'Generem la segona contrapartida tenint en compte que han de ser de l'altre valor
        If Estat Then
            tmg = idx.ToString + retornaTextDosDigits(LdivA.Text)
            ' valor names the rate in the description text and is also the rate the Import below
            ' uses.
            valor = Me.TxtValor.Text
        Else
            tmg = idx.ToString + "01"
            valor = Me.TxtValorB.Text
        End If

        ' This is selected after the first loop. If both labels show the same currency, the TM
        ' rows just added are included here and get CM rows too.
        filesDivB = DsMajorEdit.LlibreMajor.Select("Moneda='" & LDivB.Text & "'")


        For cont As Integer = 0 To filesDivB.Length - 1
            filaB = filesDivB(cont)
            If Not filaB("Debit") Is DBNull.Value Then
                ' Import is the amount times the valor text, converted at run time, so non-numeric
                ' text throws. Example: a debit of 200 with "1.10" gives 220.
                If filaB("Debit") <> 0 Then 'Ha de generar la contrapartida en l'euro
                    'Posem l'apunt de multidivisa
                    Me.DsMajorEdit.LlibreMajor.Rows.Add(filaB("Operacio"), filaB("Apunt"), filaB("Dates"), filaB("Moneda"), filaB("Canvi"), tmg, "CM", Nothing, _
                                                        filaB("Venciment"), filaB("EstatOperacio"), filaB("Usuari"), filaB("Debit"), filaB("NomExercici"), filaB("CentreCost"), _
                                                        Nothing, "Canvi automàtic multidivisa " + valor, filaB("Conciliat"), "DIFERÈNCIES DE CANVI", filaB("Debit") * valor, filaB("IdEmpresa"), filaB("ContConci"))

                Else   'Deu estar al credit
                    If Not filaB("Credit") Is DBNull.Value Then
                        Me.DsMajorEdit.LlibreMajor.Rows.Add(filaB("Operacio"), filaB("Apunt"), filaB("Dates"), filaB("Moneda"), filaB("Canvi"), tmg, "CM", _
                                                        filaB("Credit"), filaB("Venciment"), filaB("EstatOperacio"), filaB("Usuari"), Nothing, filaB("NomExercici"), _
                                                       filaB("CentreCost"), Nothing, _
                                                        "Canvi automàtic multidivisa " + valor, filaB("Conciliat"), "DIFERÈNCIES DE CANVI", filaB("Credit") * valor, filaB("IdEmpresa"), filaB("ContConci"))
                    End If
                End If
            Else
                If Not filaB("Credit") Is DBNull.Value Then
                    Me.DsMajorEdit.LlibreMajor.Rows.Add(filaB("Operacio"), filaB("Apunt"), filaB("Dates"), filaB("Moneda"), filaB("Canvi"), tmg, "CM", _
                                                        filaB("Credit"), filaB("Venciment"), filaB("EstatOperacio"), filaB("Usuari"), Nothing, filaB("NomExercici"), _
                                                       filaB("CentreCost"), Nothing, _
                                                        "Canvi automàtic multidivisa " + valor, filaB("Conciliat"), "DIFERÈNCIES DE CANVI", filaB("Credit") * valor, filaB("IdEmpresa"), filaB("ContConci"))
                End If
            End If

        Next
        Return True
    End Function

    ''' <summary>
    ''' "5" gives "05", "12" stays "12", any longer text gives "99", and empty text gives "01". A
    ''' null text throws on Length.
    ''' </summary>
    Private Function retornaTextDosDigits(ByVal text As String) As String
        'axí es garanteix que el compte quedi en 6 digits
        'si ja hi ha 2 digits o més retorna dos digits
        If text.Length = 1 Then
            Return "0" + text
        ElseIf text.Length = 2 Then
            Return text
        ElseIf text.Length > 2 Then
            Return "99"
        End If
        Return "01"
    End Function

    Private Sub treureFilesCMTM()
        'treiem els apunts de contrapartida multimoneda quan es canvia el compte de compte de contrapartida
        Dim i As Integer = 0
        ' Walks backwards so that removing a row never shifts the indices still to visit. The table
        ' itself is walked, so rows marked deleted are skipped and the grid order does not matter.
        For i = Me.DsMajorEdit.LlibreMajor.Rows.Count - 1 To 0 Step -1
            If Me.DsMajorEdit.LlibreMajor.Rows(i).RowState = DataRowState.Deleted Then Continue For
            'comença per les files no desades
            If Me.DsMajorEdit.LlibreMajor.Rows(i)("Clau") Is DBNull.Value Then
                ' RemoveAt detaches the row instead of marking it deleted, so saving the table
                ' will not delete it in the database. That is why the saved CM and TM rows are
                ' deleted by SQL below.
                Me.DsMajorEdit.LlibreMajor.Rows.RemoveAt(i)
            ElseIf Me.DsMajorEdit.LlibreMajor.Rows(i)("Clau") = "CM" Or _
           Me.DsMajorEdit.LlibreMajor.Rows(i)("Clau") = "TM" Then
                'eliminem la Fila
                Me.DsMajorEdit.LlibreMajor.Rows.RemoveAt(i)
            End If
        Next
        'treiem els apunts desats basats amb l'ordre SQL
        Dim operacio As Long
        ' The delete runs only when TxtOp holds a whole number. Otherwise only the rows in memory
        ' are removed.
        If Long.TryParse(Me.TxtOp.Text, operacio) Then
            con.ExecutaInsert("Delete From major Where NomExercici='" & GlobalVars.GV.GVNomExercici _
                                & "' and Operacio=" & operacio.ToString() & " And (Clau='CM' or Clau='TM') And IdEmpresa=" & GlobalVars.GV.GVIdEmpresa)
        End If
    End Sub

    Private Sub Config()
        'llegeix la config i determina si ha d'estar multidivisa
        'si es multidivisa activa el valor VB i el combo
        'posa per defecte 1 a una variable de divisa per defecte
        Dim i As Integer = 0
        Dim dsConfig As New DataSet
        ' The item indices below follow this column list: 0 Multimoneda, 2 CentreCost, 3
        ' ConcepteLliure, 4 IniExercici, 5 FiExercici, 8 CCostDefecte. Reordering the SELECT
        ' breaks them. Only the first row is used.
        Dim daConfig As New MySqlDataAdapter( _
        "Select Multimoneda, EstatOperacio, CentreCost, ConcepteLliure, IniExercici, FiExercici, Usuari, IdEmpresa,CCostDefecte From configuracio Where IdEmpresa=" & GlobalVars.GV.GVIdEmpresa, con.myCon)
        daConfig.Fill(dsConfig, "IniConfig")
        Try
            ' This throws when the company has no configuration row or ConcepteLliure is NULL. The
            ' early return leaves IniExercici, FiExercici and the currency controls untouched by
            ' this method.
            ConceptFree = dsConfig.Tables(0).Rows(0).Item(3)
        Catch ex As Exception
            MsgBox("No hi ha configuració de l'aplicació predeterminada")
            Return
        End Try
        If dsConfig.Tables(0).Rows(0).Item(2) Then
            'Hi ha les columnes de centre de cost visibles
            CCVisible = True
            If Not dsConfig.Tables(0).Rows(0).Item(8) Is DBNull.Value Then
                'hi ha un centre de cost per defecte
                OmplirDsCentreCost()
                ' The cost-centre list is filled only when a default cost centre exists.
                CCostDefecte = dsConfig.Tables(0).Rows(0).Item(8)
            Else
                CCostDefecte = ""
            End If
        Else
            CCVisible = False
        End If

        If dsConfig.Tables(0).Rows(0).Item(0) Then
            Me.CbDivisa.Enabled = True
            Me.TxtValor.Enabled = True
            Me.CBDivB.Enabled = True
            Me.TxtValorB.Enabled = True
        Else
            ' Single-currency mode forces the first combo to value 1 before locking it.
            Me.CbDivisa.SelectedValue = 1L
            Me.CbDivisa.Enabled = False
            Me.TxtValor.Enabled = False
            Me.CBDivB.Enabled = False
            Me.TxtValorB.Enabled = False
        End If

        IniExercici = dsConfig.Tables(0).Rows(0).Item(4)
        FiExercici = dsConfig.Tables(0).Rows(0).Item(5)
        txtExercici.Text = GlobalVars.GV.GVNomExercici
        posarUsuari()
        ' This appends, so each call adds another company suffix to the title.
        Me.Text = Me.Text + " - " & con.getNomEmpresa()
        daConfig.Dispose()
        dsConfig.Dispose()
    End Sub


    Private Sub posarUsuari(Optional ByVal usr As String = "")
        Try
            ' An empty usr takes the name from Rutines. Errors are swallowed, leaving the box
            ' unchanged.
            If usr = "" Then
                Me.txtUsr.Text = Rutines.GetNomUsr()
            Else
                Me.txtUsr.Text = usr
            End If
            txtUsr.Refresh()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub blockControls()
        TxtEstat.SelectedIndex = 1
        Try
            posarUsuari(txtUsr.Text)
        Catch ex As Exception
            posarUsuari()

        End Try

        ' Descending order with limit 1 loads only the latest operation of the year, and MoveLast
        ' lands on it.
        OmplirDsOperacions("Select Operacio,IdEmpresa,EstatOperacio,Usuari From major Where NomExercici='" & GlobalVars.GV.GVNomExercici _
                                   & "' and IdEmpresa=" & GlobalVars.GV.GVIdEmpresa & " Group by operacio order by operacio desc limit 1")
        BindingSource1.MoveLast()
    End Sub

    Private Function MascaraCompte(txt As String) As String
        'funció que retorna una màsca per poder introduir el compte 
        txt = txt.Replace("9", "\9")
        txt = txt.Replace("#", "C")
        Return txt
    End Function

    Private Function Mascara(txt As String) As String
        'funció que retorna una màsca per poder introduir els diners 
        txt = txt.Replace("A", "\A")
        txt = txt.Replace("a", "\a")
        txt = txt.Replace("c", "\c")
        txt = txt.Replace("C", "\C")
        txt = txt.Replace("n", "\n")
        txt = txt.Replace("N", "\N")
        txt = txt.Replace("L", "\L")
        txt = txt.Replace("9", "\9")
        ' This must run after the 9 escape above, or the placeholders made from # would be escaped
        ' too. Example: "#.###,##" becomes "9.999,99".
        txt = txt.Replace("#", "9")
        ' This runs after C is escaped, so the C made from @ stays unescaped.
        txt = txt.Replace("@", "C")
        Return txt
    End Function

    'funció per a establir els zeros previs al número del document
    Private Function concaZero(ByVal l As Integer) As String

        ' Any other length returns Nothing, which concatenates as an empty string. So "5" pads to
        ' "005" and a three-digit text stays as it is.
        Select Case l
            Case 1
                Return "00"
            Case 2
                Return "0"
            Case Else

                'No dones valors negatius
        End Select
    End Function

    Private Function establirZeros(ByVal txt As String) As String
        Dim i As Integer = 0
        Dim retorno As String = "0"
        Dim final As Integer = 0


        ' This returns only zeros, 9 minus txt.Length of them, not the text itself. A length of 3
        ' gives final 4, five loop passes plus the initial "0", so "000000". Lengths of 8 and
        ' above give "0".
        final = 7 - txt.Length

        For i = 0 To final
            retorno = retorno & 0
        Next


        Return retorno
    End Function


    'comprova si l'exercici està actiu i està en l'exercici en curs
    Private Function comprovarExercici(fech As Date) As Boolean
        ' A year in exercicis whose end date is in the date's calendar year and not before the
        ' date accepts it at once.
        Dim retorn As Boolean = False
        'mirem si l'exercici existeix i està actiu en aquesta data
        If omplirDsExercicis("Select * From exercicis Where NomExercici='" & GlobalVars.GV.GVNomExercici _
                           & "' and IdEmpresa=" & GlobalVars.GV.GVIdEmpresa & " And Extract(Year From dataFinal)='" _
                     & fech.Year & "' AND datafinal>=cast('" & fech.ToString("yyyy/MM/dd") & "'as date)") = True Then Return True

        ' The bounds are inclusive and the time of day is ignored.
        If fech.Date >= Me.IniExercici.Date And fech.Date <= Me.FiExercici.Date Then
            retorn = True
        ElseIf Me.DGVisor.Visible = True Then
            'operació fora d'exercici en curs però la revisem o esborrem a 
            'petició del comptable.
            Return True
        ElseIf Me.TxtOp.ReadOnly Then
            ' Only this branch warns. With an editable TxtOp, an out-of-range date returns False
            ' silently.
            MsgBox("Operació fora d'exercici en curs")
            retorn = False
        End If
        Return retorn
    End Function

    Private Sub ajudaCentreCost()
        ' Opens the picker just below the form, shifted right by half the grid width.
        If Me.AjudaCC IsNot Nothing Then Me.AjudaCC.Dispose()
        Me.AjudaCC = New AjudaCentreCost(Me.con, Me.Top + Me.Size.Height, Me.Left + Me.DGVEditable.Size.Width / 2)
        Me.AjudaCC.ShowDialog()
        If Not Me.DGVEditable.ActiveRow Is Nothing Then
            ' The choice is read from the shared ajuda array. An empty first item leaves the cell
            ' unchanged.
            If Not ajuda(0) = "" Then Me.DGVEditable.ActiveRow.Cells("CentreCost").Value = ajuda(0)
        End If
    End Sub

    Private Sub ajudaIGI(camp As String)
        ' An active row is required. Without an IGIValor no picker opens.
        If DGVEditable.ActiveRow.Cells("IGIValor").Value Is DBNull.Value Then Exit Sub
        Dim formIGI As New ajudaIGI
        formIGI.igiValor = DGVEditable.ActiveRow.Cells("IGIValor").Value
        ' A null base or amount opens as 0.
        If DGVEditable.ActiveRow.Cells("BaseImponible").Value Is DBNull.Value Then
            formIGI.base = 0
        Else
            formIGI.base = DGVEditable.ActiveRow.Cells("BaseImponible").Value
        End If
        If DGVEditable.ActiveRow.Cells(camp).Value Is DBNull.Value Then
            formIGI.importIGI = 0
        Else
            formIGI.importIGI = DGVEditable.ActiveRow.Cells(camp).Value
        End If

        If formIGI.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' N2 writes culture-formatted text with group separators, for example 1234.5 becomes
            ' "1,234.50" under en-US.
            DGVEditable.ActiveRow.Cells(camp).Value = formIGI.importIGI.ToString("N2")
            DGVEditable.ActiveRow.Cells("BaseImponible").Value = formIGI.base.ToString("N2")
        End If
    End Sub

    Private Sub ajudaConcepte(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
        'ens assegurem que l'activerow s'actualitza
        If Not Me.DGVEditable.ActiveRow Is Nothing Then
            ' Commits the pending edit before the dialog opens.
            Me.DGVEditable.ActiveRow.Update()
        End If
        Dim AjudaConcep As New AjudaConceptes(con, "Select * From concepte Where NomExercici='" + GlobalVars.GV.GVNomExercici + "' and idEmpresa=" & GlobalVars.GV.GVIdEmpresa)
        AjudaConcep.ShowDialog()
        AjudaConcep.Dispose()
        If Not Me.DGVEditable.ActiveRow Is Nothing Then
            ' Clau is the cell treureFilesCMTM tests, so a picked value of CM or TM gets the row
            ' removed with the multicurrency rows.
            If Not ajuda(0) = "" Then Me.DGVEditable.ActiveRow.Cells("Clau").Value = ajuda(0)
        End If
    End Sub


End Class
