Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports ClassesBd
Imports GlobalVars

Partial Public Class frmPagCobr
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Control d'escriptura
    ''' </summary>
    Private Sub TxtCompte_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCompte.KeyPress

        ' Letters and symbols are swallowed by blanking the key, so digits and punctuation still
        ' get through.
        If Char.IsLetter(e.KeyChar) Or Char.IsSymbol(e.KeyChar) Then
            e.KeyChar = ""
        End If

        ' Si la persona usuaria fa un espai, el tractem
        ' de la mateixa manera que a la pulsació
        ' del botó 'Ajuda'
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Space) Then
            ' Space opens the account help and is not typed into the field.
            e.KeyChar = ""
            'Cridem al mètode d'ajuda
            ajuda_Compte()
        End If

    End Sub

    Private Sub TxtDescCompte_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDescCompte.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Space) Then
            e.KeyChar = ""
            ajuda_Compte()
        End If
    End Sub
    Private Sub BtAjudaCompte_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtAjudaCompte.Click
        ajuda_Compte()
    End Sub
    Private Sub bPagCobr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bPagCobr.Click

        'Si la data triada l'usuari, no està dins l'exercici,
        'Missatge d'avís i li tornem a donar el focus
        '----------------------------------
        Dim hihaVencimentsSeleccionats As Boolean = False


        ' The posting date must fall inside the current exercise; otherwise nothing is posted and
        ' focus goes back to the date.
        If DtData.Value < Rutina.donamDataMinExer() _
            Or DtData.Value > Rutina.donamDataMaxExer() Then

            MsgBox("La data triada per generar l'apunt ha d'estar dins l'exercici!!", _
                   MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Atenció")

            DtData.Focus()

            Exit Sub
        End If
        '----------------------------------

        'Hi ha cap venciment seleccionat?
        '----------------------------------
        For Each Row As DataGridViewRow In gVenciments.Rows
            ' One ticked row is enough to go on, so the loop stops at the first.
            If CBool(Row.Cells("Seleccio").Value) Then
                hihaVencimentsSeleccionats = True
                Exit For
            End If
        Next
        If Not hihaVencimentsSeleccionats Then
            MessageBox.Show("Abans de continuar ha de seleccionar algún venciment.", "Atenció", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        '----------------------------------

        '1. fer un cobrar()
        '   - Genero l'apunt de canvi al compte del banc triat.
        '       -- Marco els venciments com a cobrats.
        '2. fer un pagar()
        '   - Genero l'apunt de canvi al compte del banc triat.
        '       -- Marco els venciments com a pagats.
        Select Case tipus
            Case eTipus.cobrament
                'Cobrar

                If cobrar() Then
                    ' This runs only when the operation committed, never after a rollback.
                    seleccionarVenciments()
                End If
            Case eTipus.pagament
                'Pagar
                If pagar() Then
                    seleccionarVenciments()
                End If
        End Select

    End Sub

    Private Sub frmPagCobr_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ToolTip1.SetToolTip(Me.bTots, "Seleccionar tots")
        ToolTip1.SetToolTip(Me.bCap, "Deseleccionar tots")
        ToolTip1.SetToolTip(Me.bInvertir, "Invertir selecció")
    End Sub
    Private Sub llistaBancs()
        Try
            DsMajor.Bancs.Clear()
            ' The default bank sorts first, so it is the first entry in the list.
            Dim sql As String = "Select * From bancs Where IdEmpresa=?IdEmpresa order by Perdefecte desc, NomBanc"
            Dim da As MySqlDataAdapter = New MySqlDataAdapter(sql, con.myCon)
            da.SelectCommand.Parameters.AddWithValue("?IdEmpresa", GV.GVIdEmpresa)
            ' A MySQL error leaves the bank list empty without a message. The list is handed to the
            ' bank combo once the reader is closed: the combo's selection reads the bank's account.
            BancsBindingSource.RaiseListChangedEvents = False
            da.Fill(DsMajor, "Bancs")
            BancsBindingSource.RaiseListChangedEvents = True
            BancsBindingSource.ResetBindings(False)
        Catch ex As MySqlException

        End Try
    End Sub
    ''' <summary>
    ''' Posts the selected payments in one transaction and returns True only if it committed. Any
    ''' failed step stops the loop and rolls back every entry.
    ''' </summary>
    Private Function pagar() As Boolean

        Dim noCompte As Integer = 0
        Dim apuntsModificats As Integer

        Dim numOperacio As Integer = 0

        Dim compteBanc As String = ""
        Dim descompteBanc As String = ""
        Dim ultimaOperacio As Integer

        Dim importTotalPagaments As Double = 0

        Dim hihaError As Boolean = False

        'Obtenim compte i descripció del banc
        '----------------------------------------------
        If Not getCompteBanc(compteBanc, descompteBanc) Then
            ' The bank check runs before the transaction starts, so a bank with no valid account
            ' posts nothing.
            Return False
        End If
        '----------------------------------------------

        'Obtenir el número d'operació
        '----------------------------------------------
        numOperacio = getNextNumOperacio()
        ' ultimaOperacio keeps the first number used. apuntsModificats ends as the last one, and
        ' the report below is built from both.
        ultimaOperacio = numOperacio
        '----------------------------------------------

        Dim trans As MySqlTransaction = con.myCon.BeginTransaction()

        For Each Row As DataGridViewRow In gVenciments.Rows

            If CBool(Row.Cells("Seleccio").Value) Then

                If Not chAjuntar.Checked Then
                    'Generem els apunts manualment
                    'El que fem aquí és generar dos apunts per a cada venciment:
                    '   1. "Pagament a Proveidors" al "Compte del Proveidor"
                    '   2. Pagament del proveïdor al "Compte del Banc"

                    'Generem l'apunt de canvi 1
                    '----------------------------------------------
                    If Not generarApunt(numOperacio, 1, _
                                        sValue(Row.Cells("compte")), sValue(Row.Cells("DescCompte")), _
                                        concepte:="Pagament " & sValue(Row.Cells("concepte")), _
                                        Debit:=dValue(Row.Cells("Import")), Credit:=0, Clau:="V", BaseImp:=0, pIGI:=0) Then
                        'Hi ha hagut un error al generar l'apunt
                        'Sortim del programa amb MsgBox informatiu
                        hihaError = True
                        Exit For
                    End If
                    '----------------------------------------------

                    'Generem l'apunt de canvi 2 (contrapartida)
                    '---------------------------------------------
                    If Not generarApunt(numOperacio, 2, compteBanc, descompteBanc, _
                                        concepte:="Pagament " & sValue(Row.Cells("DescCompte")) & " " & sValue(Row.Cells("concepte")), _
                                        Debit:=0, Credit:=dValue(Row.Cells("Import")), Clau:="V", BaseImp:=0, pIGI:=0) Then
                        'Hi ha hagut un error al generar l'apunt
                        'Sortim del programa amb MsgBox informatiu
                        hihaError = True
                        Exit For
                    End If
                    '---------------------------------------------

                    'Marquem el venciment com a pagat
                    '---------------------------------------------
                    If Not deleteVenciment(CInt(Row.Cells("id").Value)) Then
                        'Hi ha hagut un error al generar l'apunt
                        'Sortim del programa amb MsgBox informatiu
                        hihaError = True
                        Exit For
                    End If
                    '---------------------------------------------

                    'Augmentem el número d'operació
                    '----------------------------------------------
                    apuntsModificats = numOperacio
                    ' The inserts run on the same connection, so the next maximum already counts
                    ' the operation just written. For example, if 42 was just used, this returns
                    ' 43.
                    numOperacio = getNextNumOperacio()
                    '----------------------------------------------

                Else
                    'Creem un únic apunt per a cada venciment, per això
                    'augmentem el num d'apunt
                    noCompte = noCompte + 1

                    'Generem l'apunt
                    '----------------------------------------------
                    If Not generarApunt(numOperacio, noCompte, _
                                        sValue(Row.Cells("compte")), sValue(Row.Cells("DescCompte")), _
                                        concepte:="Pagament " & sValue(Row.Cells("concepte")), _
                                        Debit:=dValue(Row.Cells("Import")), Credit:=0, Clau:="V", BaseImp:=0, pIGI:=0) Then
                        'Hi ha hagut un error al generar l'apunt
                        'Sortim del programa amb MsgBox informatiu
                        hihaError = True
                        Exit For
                    End If
                    '----------------------------------------------

                    'Afegim l'import del pagament al total de pagaments
                    importTotalPagaments = importTotalPagaments + Row.Cells("Import").Value

                    'Marquem el venciment com a pagat
                    '---------------------------------------------
                    If Not deleteVenciment(CInt(Row.Cells("id").Value)) Then
                        'Hi ha hagut un error al generar l'apunt
                        'Sortim del programa amb MsgBox informatiu
                        hihaError = True
                        Exit For
                    End If
                    '---------------------------------------------

                End If

            End If

        Next

        If chAjuntar.Checked Then
            If Not generarApunt(numOperacio, noCompte + 1, compteBanc, descompteBanc, _
                                concepte:=txtConcepte.Text, _
                                Debit:=0, Credit:=importTotalPagaments, Clau:="V", BaseImp:=0, pIGI:=0) Then
                'Hi ha hagut un error al generar l'apunt
                'Sortim del programa amb MsgBox informatiu
                hihaError = True
            End If

            ' In combined mode the first and last numbers match, so the report below says "1
            ' operació".
            apuntsModificats = numOperacio
        End If

        'Jutjem què fem amb la transacció
        '-----------------------------------------------------
        If hihaError Then
            trans.Rollback()
            MessageBox.Show("S'ha produït un error al pagar els venciments", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Else
            trans.Commit()
            ' The count is last − first + 1; numbers 42 to 44 report 3 operations.
            If apuntsModificats = ultimaOperacio Then
                MessageBox.Show("S'ha generat 1 operació. Número :" & ultimaOperacio.ToString & ".", "Informació", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("S'han generat " & _
                                (apuntsModificats + 1 - ultimaOperacio).ToString & _
                                " operacions. Del número " & _
                                ultimaOperacio.ToString & _
                                " fins l'operació " & _
                                apuntsModificats.ToString() & _
                                ".", "Informació", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            'Informem a la pantalla inicial que hem fet canvis 
            RaiseEvent onPagamentFet()

            Return True
        End If

    End Function

    ''' <summary>
    ''' Same flow as pagar, but the client is credited and the bank is debited. In per-item mode the
    ''' bank charges and their IGI are taken out of each item.
    ''' </summary>
    Private Function cobrar() As Boolean
        Dim noCompte As Integer = 0
        Dim apuntsModificats As Integer

        Dim numOperacio As Integer = 0

        Dim compteBanc As String = ""
        Dim descompteBanc As String = ""
        Dim ultimaOperacio As Integer

        Dim importTotalCobraments As Decimal


        Dim hihaError As Boolean = False

        'Obtenim compte i descripció del banc
        '----------------------------------------------
        If Not getCompteBanc(compteBanc, descompteBanc) Then
            Return False
        End If
        '----------------------------------------------

        'Obtenir el número d'operació
        '----------------------------------------------
        numOperacio = getNextNumOperacio()
        ultimaOperacio = numOperacio
        '----------------------------------------------

        Dim trans As MySqlTransaction = con.myCon.BeginTransaction()

        For Each Row As DataGridViewRow In gVenciments.Rows
            If CBool(Row.Cells("Seleccio").Value) Then

                If Not chAjuntar.Checked Then
                    'Generem els apunts manualment
                    'El que fem aquí és generar dos apunts per a cada venciment:
                    '   1. Cobrament de Clients al "Compte del Client"
                    '   2. Cobrament del client al "Compte del Banc"

                    'Generem l'apunt de canvi 1
                    '----------------------------------------------
                    If Not generarApunt(numOperacio, 1, _
                                        sValue(Row.Cells("compte")), sValue(Row.Cells("DescCompte")), _
                                        concepte:="Cobrament " & sValue(Row.Cells("concepte")), _
                                        Debit:=0, Credit:=dValue(Row.Cells("Import")), Clau:="V", BaseImp:=0, pIGI:=0) Then
                        'Hi ha hagut un error al generar l'apunt
                        'Sortim del programa amb MsgBox informatiu
                        hihaError = True
                        Exit For
                    End If
                    '----------------------------------------------

                    'Generem l'apunt de canvi 2 (contrapartida)
                    'La diferència entre els apunts cobrament_mantenimentFitxers i cobrament_EntradaApunts és
                    'que en el primer fem l'apunt pel total del Venciment de cobrament i en el segon a 
                    'l'apunt de canvi amb l'entitat de banc li restem les despeses.
                    '---------------------------------------------
                    importTotalCobraments = Row.Cells("Import").Value - importDespesesUnitaria - importIGIUnitari
                    importTotalCobraments = Decimal.Round(importTotalCobraments, 2)

                    If Not generarApunt(numOperacio, 2, compteBanc, descompteBanc, _
                                        concepte:="Cobrament " & sValue(Row.Cells("concepte")), _
                                        Debit:=importTotalCobraments, Credit:=0, Clau:="V", BaseImp:=0, pIGI:=0) Then
                        'Hi ha hagut un error al generar l'apunt
                        'Sortim del programa amb MsgBox informatiu
                        hihaError = True
                        Exit For
                    End If

                    'Apunt de despeses bancàries
                    If importDespesesUnitaria <> 0 Then
                        If Not generarApunt(numOperacio, 3, txtCompteDespeses.Text, txtCompteDespesesDesc.Text, _
                                            concepte:="Despeses bancàries", _
                                            Debit:=importDespesesUnitaria, Credit:=0, Clau:="V", BaseImp:=0, _
                                            pIGI:=0) Then
                            hihaError = True
                            Exit For
                        End If
                    End If

                    'Apunt IGI
                    If importIGIUnitari <> 0 Then
                        ' The tax line uses key I3 and records its base (the unit charges) and the
                        ' rate IGIBanc.
                        If Not generarApunt(numOperacio, 4, txtCompteIGIBanc.Text, txtCompteIGIBancDesc.Text, _
                            concepte:="Impostos", _
                            Debit:=importIGIUnitari, _
                            Credit:=0, _
                            Clau:="I3", _
                            BaseImp:=importDespesesUnitaria, _
                            pIGI:=IGIBanc) Then
                            hihaError = True
                            Exit For
                        End If
                    End If
                    '---------------------------------------------

                    'Marquem el venciment com a cobrat
                    '---------------------------------------------
                    If Not deleteVenciment(CInt(Row.Cells("id").Value)) Then
                        'Hi ha hagut un error al generar l'apunt
                        'Sortim del programa amb MsgBox informatiu
                        hihaError = True
                        Exit For
                    End If
                    '---------------------------------------------

                    'Augmentem el número d'operació
                    '----------------------------------------------
                    apuntsModificats = numOperacio
                    numOperacio = getNextNumOperacio()
                    '----------------------------------------------

                Else
                    'Creem un únic apunt per a cada venciment, per això
                    'augmentem el número d'apunt

                    noCompte = noCompte + 1

                    'Generem l'apunt
                    '----------------------------------------------
                    If Not generarApunt(numOperacio, noCompte, _
                                        sValue(Row.Cells("compte")), sValue(Row.Cells("DescCompte")), _
                                        concepte:="Cobrament " & sValue(Row.Cells("concepte")), _
                                        Debit:=0, Credit:=dValue(Row.Cells("Import")), Clau:="V", BaseImp:=0, pIGI:=0) Then
                        'Hi ha hagut un error al generar l'apunt
                        'Sortim del programa amb MsgBox informatiu
                        hihaError = True
                        Exit For
                    End If
                    '----------------------------------------------

                    'Marquem el venciment com a cobrat
                    '---------------------------------------------
                    If Not deleteVenciment(CInt(Row.Cells("id").Value)) Then
                        'Hi ha hagut un error al generar l'apunt
                        'Sortim del programa amb MsgBox informatiu
                        hihaError = True
                        Exit For
                    End If
                    '---------------------------------------------

                End If

            End If
        Next

        If chAjuntar.Checked Then
            ' The combined bank debit uses importBanc, not a total summed in this loop, so that
            ' value must match the ticked items when this runs.
            If Not generarApunt(numOperacio, noCompte + 1, compteBanc, descompteBanc, _
                                concepte:=txtConcepte.Text, _
                                Debit:=importBanc, Credit:=0, Clau:="V", BaseImp:=0, pIGI:=0) Then
                'Hi ha hagut un error al generar l'apunt
                'Sortim del programa amb MsgBox informatiu
                hihaError = True
            End If

            If importDespeses <> 0 Then
                If Not generarApunt(numOperacio, noCompte + 2, txtCompteDespeses.Text, txtCompteDespesesDesc.Text, _
                                    concepte:="Despeses bancàries", _
                                    Debit:=importDespeses, Credit:=0, Clau:="V", BaseImp:=0, pIGI:=0) Then
                    'Hi ha hagut un error al generar l'apunt
                    'Sortim del programa amb MsgBox informatiu
                    hihaError = True
                End If
            End If

            ' The IGI line is written only when the bank applies IGI, because otherwise importIGI
            ' is zero.
            If importIGI <> 0 Then
                If Not generarApunt(numOperacio, noCompte + 3, txtCompteIGIBanc.Text, txtCompteIGIBancDesc.Text, _
                                    concepte:="IGI Despeses bancàries", _
                                    Debit:=importIGI, Credit:=0, Clau:="I3", BaseImp:=importDespeses, pIGI:=IGIBanc) Then
                    'Hi ha hagut un error al generar l'apunt
                    'Sortim del programa amb MsgBox informatiu
                    hihaError = True
                End If
            End If

            apuntsModificats = numOperacio
        End If

        'Jutjem què fem amb la transacció
        '-----------------------------------------------------
        If hihaError Then
            trans.Rollback()
            MessageBox.Show("S'ha produït un error al cobrar els venciments", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Else
            trans.Commit()
            If apuntsModificats = ultimaOperacio Then
                MessageBox.Show("S'ha generat 1 operació. Número :" & ultimaOperacio.ToString & ".", "Informació", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("S'han generat " & _
                                (apuntsModificats + 1 - ultimaOperacio).ToString & _
                                " operacions. Del número " & _
                                ultimaOperacio.ToString & _
                                " fins l'operació " & _
                                apuntsModificats.ToString() & _
                                ".", "Informació", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            'Informem a la pantalla inicial que hem fet canvis 
            RaiseEvent onCobramentFet()

            Return True
        End If

    End Function

    ''' <summary>
    ''' Crea un apunt per al venciment
    ''' </summary>
    Private Function generarApunt( _
            ByVal operacio As Integer, _
            ByVal apunt As Integer, _
            ByVal compte As String, _
            ByVal descCompte As String, _
            ByRef concepte As String, _
            ByVal debit As Double, _
            ByVal credit As Double, _
            ByVal clau As String, _
            ByVal pIGI As Double, _
            ByVal BaseImp As Double) As Boolean

        Dim sqlInsert As String = ""
        Dim com As MySqlCommand = New MySqlCommand

        'Inserim un nou registre a la taula major
        sqlInsert = sqlInsert & "INSERT INTO major"
        sqlInsert = sqlInsert & "(Operacio,Apunt,Dates,Moneda,Canvi,Compte,Clau,Debit,Venciment,EstatOperacio,Usuari,Credit,NomExercici,CentreCost,Concepte,Conciliat,DescCompte,Import,"
        sqlInsert = sqlInsert & "IdEmpresa,ContConci,NumAmortitzacio,Document,ImportMultiM,IGIValor,BaseImponible)"
        sqlInsert = sqlInsert & "VALUES(?Operacio,?Apunt,?Dates,?Moneda,?Canvi,?Compte,?Clau,?Debit,?Venciment,?EstatOperacio,"
        sqlInsert = sqlInsert & "?Usuari,?Credit,?NomExercici,?CentreCost,?Concepte, null,?DescCompte,"
        sqlInsert = sqlInsert & "?Import,?IdEmpresa,null,null,null,null,?IGIValor,?BaseImponible)"
        com.Connection = con.myCon
        com.CommandText = sqlInsert


        com.Parameters.AddWithValue("?Operacio", operacio)
        com.Parameters.AddWithValue("?Apunt", apunt)
        ' The date is written as a day/month/year string, so readers of this column must parse
        ' that format.
        com.Parameters.AddWithValue("?Dates", DtData.Value.ToString("dd/MM/yyyy"))
        com.Parameters.AddWithValue("?Moneda", "1")
        com.Parameters.AddWithValue("?Canvi", "1")
        '----
        com.Parameters.AddWithValue("?Compte", compte)
        com.Parameters.AddWithValue("?Clau", clau)
        '----
        com.Parameters.AddWithValue("?Debit", IIf(debit = 0, DBNull.Value, debit))
        com.Parameters.AddWithValue("?Venciment", "")
        com.Parameters.AddWithValue("?EstatOperacio", "Diari")
        ' Usuari records the operation type, not a user name.
        com.Parameters.AddWithValue("?Usuari", IIf(tipus = eTipus.cobrament, "Cobrament", "Pagament"))
        '----
        com.Parameters.AddWithValue("?Credit", IIf(credit = 0, DBNull.Value, credit))
        com.Parameters.AddWithValue("?NomExercici", GV.GVNomExercici)
        ' A centre code of -1 means no cost centre, and an empty string is stored.
        If Rutina.getCodiCentreCost() = -1 Then
            com.Parameters.AddWithValue("?CentreCost", "")
        Else
            com.Parameters.AddWithValue("?CentreCost", Rutina.getCodiCentreCost())
        End If
        ' The concept is cut to 50 characters. Because concepte is ByRef, a variable or property
        ' passed in receives the shortened text back.
        If concepte.Length > 50 Then
            concepte = concepte.Substring(0, 50)
        End If

        com.Parameters.AddWithValue("?Concepte", concepte)
        com.Parameters.AddWithValue("?DescCompte", descCompte)
        ' Import is always 0 here; the amount lives in Debit or Credit.
        com.Parameters.AddWithValue("?Import", 0)
        com.Parameters.AddWithValue("?IdEmpresa", GV.GVIdEmpresa)

        com.Parameters.AddWithValue("?IGIValor", IIf(pIGI = 0, DBNull.Value, pIGI))
        com.Parameters.AddWithValue("?BaseImponible", IIf(BaseImp = 0, DBNull.Value, BaseImp))
        Try
            Dim numRegiAfectats As Integer = 0
            numRegiAfectats = com.ExecuteNonQuery()

            If numRegiAfectats = 1 Then
                Return True
            Else
                Return False
            End If
        Catch myEx As MySqlException
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Retorna el proper número d'operació en la comptabilitat.
    ''' </summary>
    Private Function getNextNumOperacio() As Integer

        ' Numbers run per company and exercise. If the highest operation is 41 this returns 42,
        ' and with no rows it returns 1.
        Dim strCmd As String = "Select ifnull(max(operacio+1),1) as Valor " & _
            "From major Where IdEmpresa=?IdEmpresa" & _
            " And NomExercici=?NomExercici"
        Dim com As MySqlCommand = New MySqlCommand(strCmd, con.myCon)
        com.Parameters.AddWithValue("?IdEmpresa", GV.GVIdEmpresa)
        com.Parameters.AddWithValue("?NomExercici", GV.GVNomExercici)

        Try
            'Obtenim el proper número disponible d'operació
            Dim resAnt As Object = com.ExecuteScalar

            If resAnt Is DBNull.Value Then
                Return 1
            Else
                Return CInt(resAnt)
            End If

        Catch ex As Exception
            ' Any error also returns 1.
            Return 1
        End Try
    End Function

    Private Sub seleccionar(ByVal seleccio As eSeleccio)
        Dim prevCursor As Cursor
        prevCursor = Me.Cursor

        ' The flag stays set while rows change in bulk and is cleared before the totals are
        ' refreshed.
        seleccionantTots = True

        Me.Cursor = Cursors.WaitCursor

        ' The totals are rebuilt from zero. "Cap" leaves them at zero, and "tots" and "invertir"
        ' add only the rows that end up ticked.
        importVenciments = 0
        numVencimentsSeleccionats = 0

        For Each Row As DataGridViewRow In gVenciments.Rows
            Select Case seleccio
                Case eSeleccio.tots
                    Row.Cells("Seleccio").Value = True
                    importVenciments = importVenciments + Row.Cells("Import").Value
                    numVencimentsSeleccionats = numVencimentsSeleccionats + 1
                Case eSeleccio.cap
                    Row.Cells("Seleccio").Value = False
                Case eSeleccio.invertir
                    Row.Cells("Seleccio").Value = Not Row.Cells("Seleccio").Value
                    If CBool(Row.Cells("Seleccio").Value) Then
                        importVenciments = importVenciments + Row.Cells("Import").Value
                        numVencimentsSeleccionats = numVencimentsSeleccionats + 1
                    End If
            End Select
        Next

        seleccionantTots = False

        actualitzaTotals(True)

        Me.Cursor = prevCursor
    End Sub
    Private Sub cbBancs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbBancs.SelectedIndexChanged
        Dim compte As String = ""
        Dim desc As String = ""

        ' SelectedValue can be Nothing while the list is bound or emptied, and then nothing is
        ' looked up.
        If cbBancs.SelectedValue Is Nothing Then
            Exit Sub
        End If

        txtCompteBanc.Text = ""
        txtCompteBancDesc.Text = ""

        ' On failure the bank fields stay blank, and getCompteBanc has already shown its message.
        If getCompteBanc(compte, desc) Then
            txtCompteBanc.Text = compte
            txtCompteBancDesc.Text = desc
        End If


        ' Charges must load before IGI, because the unit IGI is computed from
        ' importDespesesUnitaria.
        getDespeses()

        getIGIDespeses()


        'Recalculem el total
        '---------------------------------------------------------------
        actualitzaTotals(True)
        '---------------------------------------------------------------

    End Sub
    Private Sub getDespeses()
        Dim sql As String = "Select despeses From bancs Where IdEmpresa=?IdEmpresa" _
            & " And CodiBanc=?CodiBanc"
        Dim com As MySqlCommand = New MySqlCommand(sql, con.myCon)
        com.Parameters.AddWithValue("?IdEmpresa", GV.GVIdEmpresa)
        com.Parameters.AddWithValue("?CodiBanc", cbBancs.SelectedValue)

        ' A NULL or failed lookup leaves the unit charges at 0.
        importDespesesUnitaria = 0

        Try
            Dim resAnt As Object = com.ExecuteScalar
            If resAnt Is DBNull.Value Then
            Else
                importDespesesUnitaria = CDec(resAnt)
            End If
        Catch ex As Exception

        End Try

        txtDespeses.Text = CDbl(importDespesesUnitaria).ToString

        txtCompteDespeses.Text = Rutina.GetCompteDespesesBanc()
        txtCompteDespesesDesc.Text = getDescCompte(txtCompteDespeses.Text)

    End Sub
    Private Sub getIGIDespeses()
        Dim sql As String = "Select IGI From bancs Where IdEmpresa=?IdEmpresa" _
            & " And CodiBanc=?CodiBanc"
        Dim com As MySqlCommand = New MySqlCommand(sql, con.myCon)
        com.Parameters.AddWithValue("?IdEmpresa", GV.GVIdEmpresa)
        com.Parameters.AddWithValue("?CodiBanc", cbBancs.SelectedValue)

        ' Here the bank's IGI column is read as a yes/no flag. When it is false, the unit IGI is 0
        ' and the IGI fields stay blank.
        aplicaIGI = False
        importIGIUnitari = 0

        Try
            Dim resAnt As Object = com.ExecuteScalar
            If resAnt Is DBNull.Value Then
            Else
                aplicaIGI = CBool(resAnt)
            End If
        Catch ex As Exception

        End Try

        txtIGIBanc.Text = ""
        txtCompteIGIBanc.Text = ""
        txtCompteIGIBancDesc.Text = ""

        If aplicaIGI Then
            txtCompteIGIBanc.Text = Rutina.GetCompteIGIDespesesBanc()
            txtCompteIGIBancDesc.Text = getDescCompte(txtCompteIGIBanc.Text)
            txtIGIBanc.Text = Format(IGIBanc, "0.00")
            ' Unit IGI = charges × rate / 100, to 2 decimals. For example, 3.00 at 4.5 gives
            ' 0.135, which becomes 0.14 because Decimal.Round rounds halves to the even digit.
            importIGIUnitari = (importDespesesUnitaria * IGIBanc) / 100
            importIGIUnitari = Decimal.Round(importIGIUnitari, 2)
        End If

    End Sub

    Private Sub bCap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCap.Click
        seleccionar(eSeleccio.cap)
    End Sub

    Private Sub bInvertir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bInvertir.Click
        seleccionar(eSeleccio.invertir)
    End Sub

    Private Sub bTots_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bTots.Click
        seleccionar(eSeleccio.tots)
    End Sub
    ''' <summary>
    ''' Obtenir el compte i la descripció del compte del banc triat
    ''' </summary>
    Private Function getCompteBanc(ByRef compte As String, ByRef descripcio As String) As Boolean

        Dim ret As Boolean = False
        Dim com As MySqlCommand = New MySqlCommand _
            ("Select ComptePlaCompte From bancs Where IdEmpresa=?IdEmpresa" _
            & " And CodiBanc=?CodiBanc", con.myCon)
        com.Parameters.AddWithValue("?IdEmpresa", GV.GVIdEmpresa)
        com.Parameters.AddWithValue("?CodiBanc", cbBancs.SelectedValue)
        Dim ob As Object

        Try
            ob = com.ExecuteScalar
            ' A NULL account or a failed query counts as no account.
            If ob Is DBNull.Value Then
                compte = ""
            Else
                compte = CStr(ob)
            End If
        Catch ex As Exception
            compte = ""
        End Try

        If compte <> "" Then
            If isCompteValid(compte) Then
                descripcio = getDescCompte(compte)
                ret = True
            Else
                MessageBox.Show("Abans de continuar ha d'assignar al banc un compte comptable vàlid!!!.", "Atenció", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Else
            MessageBox.Show("Abans de continuar ha d'assignar al banc un compte comptable.", "Atenció", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

        Return ret

    End Function

End Class
