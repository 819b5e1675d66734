' Copies whole accounting operations, meaning every entry row in table major, to new operation
' numbers, using a date picked by the user and the open exercise that contains that date. The user
' types operation numbers into tbOperacions. The click handler checks the date, loads the source
' rows of the current exercise into dsDuplicar, and inserts each row again under a new number
' worked out from the target exercise. All queries share the connection in con and reuse the DTM
' adapter field. NullsObj turns each value into text for the SQL strings, and lastOperacioDup
' tells the caller the last new number created.
Imports MySql.Data.MySqlClient
Imports ClassesBd
Imports ClassesBd.UtilitatsBD
Imports ClassesBd.RutinesUtilitaris
Imports GlobalVars
Imports Log

Public Class DuplicarOpers
#Region "Variables privades"
    Private con As UtilitatsBD
    Private dsDuplicar As New DsMajor
    Private DTM As MySqlDataAdapter
    Private Rutines As ClassesBd.RutinesUtilitaris
    Private resposta As Integer 'missatgebox
    Private usuari As String = "" 'Usuari que ha seleccionat suspens
    ''' <summary>
    ''' Reset to 0 on each click and set only after an insert succeeds, so it stays 0 when nothing
    ''' was copied.
    ''' </summary>
    Public lastOperacioDup As Integer = 0
#End Region

#Region "NOUS"

    Public Sub New(ByVal connectar As UtilitatsBD, ByVal oper As String, ByVal usr As String, _
                   ByVal situacioV As Integer, ByVal situacioH As Integer)
        InitializeComponent()
        con = connectar
        Rutines = New RutinesUtilitaris(con)

        escriuLiniaLog("DUPOP", "New Duplicar Operacions")
        netejaTot()
        tbOperacions.Text = oper
        usuari = usr
        ' Puts the form's bottom edge at situacioV and centres it on situacioH. For example, a
        ' 200×300 form with situacioV 500 and situacioH 400 gets Top 300 and Left 250.
        Me.Top = situacioV - Me.Size.Height
        Me.Left = situacioH - (Me.Size.Width / 2)
    End Sub
    ''' <summary>
    ''' Repeats the constructor's setup and then opens the dialog modally. It builds Rutines from
    ''' the con field, not from connectar, so the constructor must already have set con.
    ''' </summary>
    Public Overloads Sub ShowDialog(ByVal connectar As UtilitatsBD, ByVal oper As String, ByVal usr As String, _
                              ByVal situacioV As Integer, ByVal situacioH As Integer)
        Rutines = New RutinesUtilitaris(con)
        escriuLiniaLog("DUPOP", "New Duplicar Operacions")
        netejaTot()
        tbOperacions.Text = oper
        usuari = usr
        Me.Top = situacioV - Me.Size.Height
        Me.Left = situacioH - (Me.Size.Width / 2)

        ShowDialog()
    End Sub

#End Region

#Region "Botons"

    Private Sub btnDuplicar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDuplicar.Click
        escriuLiniaLog("DUPOP", "Click (" & tbOperacions.Text & ") " & dtpData.Value.ToShortDateString)
        lastOperacioDup = 0
        Dim Apunts As String = tbOperacions.Text

        ' Only spaces are trimmed here, so other whitespace passes this check.
        If Apunts.Trim(" ") = "" Then
            MsgBox("Ha d'introduïr les operacions a duplicar")
            tbOperacions.Focus()
            Exit Sub
        End If
        Dim ExerciciFinal As String 'Exercici per el que volen fer el canvi
        ' An empty result means no open exercise covers the chosen date.
        ExerciciFinal = donamExerciciData(dtpData.Value)
        If String.IsNullOrEmpty(ExerciciFinal) Then
            MsgBox("L'exercici corresponent a la data introduida no existeix o està tancat, no es pot continuar")
            Exit Sub
        End If
        If dataPeriode(dtpData.Value, ExerciciFinal) Then
            MsgBox("La data seleccionada està dins del príode tancat")
            dtpData.Focus()
            Exit Sub
        End If
        ' Asks for confirmation only when the copy moves the operations into another exercise.
        If Not GVNomExercici = ExerciciFinal Then
            resposta = MsgBox("Està a punt de duplicar operació/ns de l'exercici " & GVNomExercici & " a l'exercici " & ExerciciFinal & ", vol continuar?", MsgBoxStyle.YesNo)
            If resposta = MsgBoxResult.No Then Exit Sub
        End If

        Dim llistaOper As New List(Of String)
        ' Both "." and "," split the list, and parts that are not numbers are dropped. For
        ' example, "12, 15.x,20" gives 12, 15 and 20.
        For Each part As String In tbOperacions.Text.Replace(".", ",").Split(","c)
            Dim numOper As Integer
            If Integer.TryParse(part.Trim(" "c), numOper) Then llistaOper.Add(numOper.ToString)
        Next
        ' Source rows always come from the current exercise GVNomExercici. Sorting by Operacio and
        ' then Apunt keeps each operation's rows together, which the change test in the loop
        ' depends on.
        OmplirDsOperacions("SELECT * FROM major WHERE IdEmpresa=" & GVIdEmpresa & " AND NomExercici='" & NullsObj(GVNomExercici, 2) & "' AND Operacio IN (" & String.Join(",", llistaOper) & ") ORDER BY Operacio, Apunt")
        If dsDuplicar.LlibreMajor.Rows.Count <= 0 Then
            MsgBox("No s'ha seleccionat cap apunt a duplicar, revisi les operacions introduides")
            tbOperacions.Focus()
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Dim NumOperNou As Integer = -1
        Dim LastOper As Integer = -1
        ' Despite its name, this holds the picked target date, and every copied row gets it.
        Dim DataAntiga As String = dtpData.Value.ToShortDateString
        Dim Sql As String = ""
        Dim Sql2 As String = ""
        For Each fila As DsMajor.LlibreMajorRow In dsDuplicar.LlibreMajor

            ' A new number is taken only when the source operation changes, and LastOper starts at
            ' -1 so the first row always starts one. The earlier operation's rows are already
            ' inserted by then, so max+1 moves forward. With a target maximum of 40 and sources 12
            ' and 15, the new numbers are 41 and 42.
            If LastOper <> fila("Operacio") Then
                LastOper = fila("Operacio")
                NumOperNou = getMaxOper(ExerciciFinal) + 1
            End If
            Try
                ' Apunt, amounts and texts are copied as they are, and spaces are removed from
                ' Compte. Venciment, id, Conciliat, ContConci and NumAmortitzacio are set to Null.
                ' An EstatOperacio of "Tancat" becomes "Diari", Usuari is the user given to the
                ' form, and Document records the source, for example "DupliOp.12".
                Sql = "INSERT INTO major (Operacio, Apunt, Dates, Moneda, Canvi, Compte, Clau, Debit, Venciment, EstatOperacio, Usuari, Credit, NomExercici, CentreCost, id, Concepte, Conciliat, DescCompte, Import, IdEmpresa, ContConci, NumAmortitzacio, Document, ImportMultiM, IGIValor, BaseImponible) VALUES (" & _
                    NullsObj(NumOperNou, 1) & "," & NullsObj(fila("Apunt"), 1) & ",'" & _
                    NullsObj(DataAntiga, 2) & "','" & NullsObj(fila("Moneda"), 2) & "'," & NullsObj(fila("Canvi"), 1) & ",'" & NullsObj(fila("Compte"), 2).ToString.Replace(" ", "") & "','" & _
                    NullsObj(fila("Clau"), 2) & "'," & NullsObj(fila("Debit"), 1) & ",Null,'" & _
                    NullsObj(fila("EstatOperacio"), 2).Replace("Tancat", "Diari") & "','" & NullsObj(usuari, 2) & "'," & _
                    NullsObj(fila("Credit"), 1) & ",'" & NullsObj(ExerciciFinal, 2) & "','" & NullsObj(fila("CentreCost"), 2) & "',Null,'" & NullsObj(fila("Concepte"), 2) & "',Null,'" & _
                    NullsObj(fila("DescCompte"), 2) & "'," & NullsObj(fila("Import"), 1) & "," & NullsObj(fila("IdEmpresa"), 1) & _
                    ",Null,Null,'" & NullsObj("DupliOp." & LastOper, 2) & "'," & _
                    NullsObj(fila("ImportMultiM"), 1) & "," & NullsObj(fila("IGIValor"), 1) & "," & NullsObj(fila("BaseImponible"), 1) & ")"
                escriuLiniaLog("DUPOP", Sql)
                con.ExecutaInsert(Sql)
                lastOperacioDup = NullsObj(NumOperNou, 1)
            Catch ex As Exception

                ' A failed row only shows a message, and the loop goes on with the next row.
                If Not GVNomExercici = ExerciciFinal Then
                    MsgBox("Error al duplicar la operació " & LastOper & " de l'exercici " & GVNomExercici & " a la operació " & NumOperNou & " de l'exercici " & ExerciciFinal)
                Else
                    MsgBox("Error al duplicar la operació " & LastOper & " a la operació " & NumOperNou)
                End If
                Me.Cursor = Cursors.Default
            End Try

        Next

        ' Setting DialogResult closes the modal dialog with OK, even when some rows failed.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        netejaTot()
        Me.Cursor = Cursors.Default

    End Sub

#End Region

#Region "OmplirDS"

    ''' <summary>
    ''' Clears the table first so rows from an earlier click do not pile up. On a MySqlException the
    ''' table stays empty, and the caller's row-count check reports that.
    ''' </summary>
    Private Sub OmplirDsOperacions(ByVal Consulta As String)
        escriuLiniaLog("DUPOP", "ConsulatSelect: " & Consulta)
        If dsDuplicar.LlibreMajor.Rows.Count > 0 Then dsDuplicar.LlibreMajor.Clear()
        Try
            DTM = New MySqlDataAdapter(Consulta, con.myCon)
            DTM.Fill(dsDuplicar, "LlibreMajor")
        Catch myerror As MySqlException
            MsgBox("No s'ha pogut carregar les dades de les operacions a duplicar")
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same clear-then-fill pattern as OmplirDsOperacions, but for the Venciments
    ''' table.
    ''' </summary>
    Private Sub OmplirDsVenciments(ByVal Consulta As String)
        escriuLiniaLog("DUPVT", "ConsulatSelect: " & Consulta)
        If dsDuplicar.Venciments.Rows.Count > 0 Then dsDuplicar.Venciments.Clear()
        Try
            DTM = New MySqlDataAdapter(Consulta, con.myCon)
            DTM.Fill(dsDuplicar, "Venciments")
        Catch myerror As MySqlException
            MsgBox("No s'ha pogut carregar les dades dels venciments a duplicar")
        End Try
    End Sub

#End Region

#Region "Funcions varies"

    ''' <summary>
    ''' Empties the operations box and resets the date to GVDates. The constructor calls this before
    ''' filling in oper, so the passed text survives.
    ''' </summary>
    Private Sub netejaTot()
        tbOperacions.Text = ""
        dtpData.Value = GVDates
        tbOperacions.Focus()
    End Sub


    ''' <summary>
    ''' Returns the highest Operacio of the exercise for the current company. It returns 0 when the
    ''' exercise has no rows (through IfNull) and also when any exception is swallowed below.
    ''' </summary>
    Private Function getMaxOper(ByVal nomExercici As String) As Integer
        'Genera el número de la propera operació.
        Dim OperMaxima As New DsAux
        Dim Consulta As String
        Dim Valor As Integer

        Valor = 0
        Consulta = "Select IfNull(Max(Operacio),0) as Valor From major Where IdEmpresa=" & GVIdEmpresa & " and NomExercici='" & NullsObj(nomExercici, 2) & "'"
        Try
            DTM = New MySqlDataAdapter(Consulta, con.myCon)
            DTM.Fill(OperMaxima, "Aux1")
            Valor = OperMaxima.Aux1.Rows(0).Item("Valor")
        Catch myerror As MySqlException

        Catch ex As Exception

        End Try
        Return Valor

    End Function
    ''' <summary>
    ''' Tipus 1 is numeric: DBNull gives "Null", and anything else goes through ToString with commas
    ''' turned into dots, so 12,5 becomes "12.5". Tipus 2 is text: DBNull or empty gives "", and the
    ''' caller adds the quotes. Backslashes are escaped first so the ones added later are not
    ''' doubled, for example "L'any" becomes "L\'any". Any other Tipus returns "".
    ''' </summary>
    Private Function NullsObj(ByVal obj As Object, ByVal Tipus As Integer) As String
        'Retornarà Null si l'objecte està en blanc o nothing, sin o els apostrofs en el text
        Dim valor As String = ""
        Try

            Select Case Tipus
                Case 1
                    Try
                        If obj Is DBNull.Value Then
                            valor = "Null"
                        Else
                            valor = obj.ToString.Replace(",", ".")
                        End If
                    Catch ex As Exception
                        valor = "NULL"
                    End Try
                Case 2
                    If obj Is DBNull.Value Then
                        valor = ""
                    Else
                        Try
                            If String.IsNullOrEmpty(obj) Then
                                valor = ""
                            Else
                                valor = CStr(obj).Replace("\", "\\").Replace("'", "\'").Replace("´", "\´").Replace("`", "\`").Replace("/", "\/")
                            End If
                        Catch ex As Exception
                        End Try
                    End If
            End Select

        Catch ex As Exception
            valor = "Null"
        End Try

        Return valor
    End Function
    Private Function dataPeriode(ByVal d As DateTime, ByVal nomExercici As String) As Boolean
        Dim Dades As New DataSetGeneral.DatasetGral
        Try

            ' This local DTM hides the class field, so this query does not replace the shared
            ' adapter.
            Dim DTM As New MySqlDataAdapter("Select * from periodes where idempresa=" & GVIdEmpresa & " AND NomExercici='" & NullsObj(nomExercici, 2) & "'", con.myCon)
            If DTM.Fill(Dades, "Periodes") > 0 Then
                ' Only the first period row of the exercise nomExercici is compared. The
                ' date is closed when DataInici <= d <= DataFinal. A query error counts as not
                ' closed.
                If CDate(Dades.Periodes.Rows(0).Item("DataInici")) <= d And CDate(Dades.Periodes.Rows(0).Item("DataFinal")) >= d Then
                    Return True
                Else
                    Return False
                End If
            Else
                'No hi ha periodes
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
    Private Sub tbOperacions_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbOperacions.KeyPress
        ' Turns a typed "." into "," and lets digits and backspace (code 8) through. Any other
        ' character is overwritten.
        If CStr(e.KeyChar) = "," Or CStr(e.KeyChar) = "." Then
            e.KeyChar = ","
        ElseIf CStr(e.KeyChar) Like "[0-9]" = False And Asc(e.KeyChar) <> 8 Then
            e.KeyChar = ""
        End If
    End Sub

    Private Function donamExerciciData(ByVal data As Date) As String

        'Donam l'exercici amb la data donada.

        Dim Resultat As String = ""
        Dim MReader As New DsAux
        Dim Consulta As String
        ' The date is written as yyyy-MM-dd so MySQL compares it as a date against the exercise
        ' range. Only exercises whose state is 'Obert' are considered.
        Consulta = "SELECT NomExercici AS Valor FROM exercicis WHERE IdEmpresa=" & GVIdEmpresa & " AND EstatExercici='Obert' AND '" & data.ToString("yyyy-MM-dd") & "' BETWEEN DataInici AND DataFinal"

        Try
            DTM = New MySqlDataAdapter(Consulta, con.myCon)
            DTM.Fill(MReader, "Aux1")
            ' If no row matches, Rows(0) throws, the exception is caught, and the function returns
            ' "". The click handler treats that as a missing or closed exercise.
            Resultat = MReader.Aux1.Rows(0).Item("Valor")
        Catch exmysql As MySqlException

        Catch ex As Exception
        End Try

        Return Resultat

    End Function
#End Region

End Class
