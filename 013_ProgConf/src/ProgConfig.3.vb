Imports System.Data.Odbc

Imports CrystalDecisions.CrystalReports
Imports System.Math

Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Imports ClassesBd.RutinesUtilitaris
Imports ClassesBd.UtilitatsBD
Imports ClassesBd.UtilitatsConnexio

Imports MySql.Data.MySqlClient

Imports GlobalVars

Partial Public Class ProgConfig
    Inherits System.Windows.Forms.Form

#Region "- Rutines Varies -"
    ''' <summary>
    ''' The parameter hides the Shared field of the same name, so the SelTaula = "" below clears
    ''' only the local copy.
    ''' </summary>
    Public Sub OmplirTaulaBalAP(ByVal SelTaula As String)
        Dim RutaLlegir As String = ""
        Dim dsDades As DataSetGeneral.DatasetGral

        Try
            'en aquest cas per la complexitat de les dades i la GENERACIO automatica no procedeix. Hauria de carregar-se sempre
            'des del USB per a totes les empreses.
            'En un futur si en aquests casos es fotre l'opcio per A MI NO EM VA BE,llavors podria tenir un botó per sobreescriure des del USB al disc però abans li
            'hauria de demanar si està segur.
            If My.Computer.FileSystem.FileExists(rutines.getRutaImpresEspecials & "\" & SelTaula & ".XML") = True Then
                RutaLlegir = rutines.getRutaImpresEspecials & "\" & SelTaula & ".XML"
            Else
                If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\Actualitzacio\" & SelTaula & ".XML") = True Then
                    RutaLlegir = My.Application.Info.DirectoryPath & "\Actualitzacio\" & SelTaula & ".XML"
                End If
            End If
        Catch ex As Exception
            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\Actualitzacio\" & SelTaula & ".XML") = True Then
                RutaLlegir = My.Application.Info.DirectoryPath & "\Actualitzacio\" & SelTaula & ".XML"
            End If
        End Try

        If Not RutaLlegir = "" Then 'si falla la primera busca la segona (actualització installer)

            dsDades = New DataSetGeneral.DatasetGral

            'carrego
            ObrirFitxer.FileName = RutaLlegir
            Try
                ' The schema is inferred from the file, so constraints are switched off to load
                ' rows that break the dataset's own keys.
                dsDades.EnforceConstraints = False
                dsDades.ReadXml(ObrirFitxer.FileName, XmlReadMode.InferSchema)

            Catch ex As Exception
                MsgBox("Error al carregar el fitxer: " & ex.Message)
                Exit Sub
            End Try

            'Els ompla en el ds i els guarda a la BD
            If GuardardadesTaulaBalanc(dsDades, SelTaula) = True Then
            Else
                MsgBox("No s'han guardat correctament les dades per a la taula: " & SelTaula & ".")
            End If

            SelTaula = ""

        End If
    End Sub

    ''' <summary>
    ''' Empties the whole table for every company and year, then inserts one row at a time with an
    ''' explicit column list. The id, idempresa and nomexercici columns from the file are left out.
    ''' The first failing row stops the loop, so the rows before it stay inserted and the rest are
    ''' lost.
    ''' </summary>
    Private Function GuardardadesTaulaBalanc(ByRef dsT As DataSetGeneral.DatasetGral, ByRef nomTaula As String) As Boolean

        GuardardadesTaulaBalanc = True

        Dim i As Integer
        Dim Instruccio As String
        Dim ValorInsertUpdate As String 'part del maxim de 30 valors
        Dim nomTaulaIns As String
        Dim fila As DataRow

        nomTaulaIns = nomTaula.ToLower


        'Borro les Dades
        Try
            con.ExecutaInsert("Delete from " & nomTaulaIns)

        Catch ex As Exception
            Return False

        End Try

        'Em creo les dades
        Try

            For Each fila In dsT.Tables(nomTaula).Rows
                Instruccio = "" :
                ValorInsertUpdate = ""

                For i = 0 To fila.ItemArray.Length - 1
                    If dsT.Tables(nomTaula).Columns(i).ColumnName.ToLower = "id" Then
                        'no facis res amb l'id
                    ElseIf dsT.Tables(nomTaula).Columns(i).ColumnName.ToLower = "idempresa" Then
                        'No facis res

                    ElseIf dsT.Tables(nomTaula).Columns(i).ColumnName.ToLower = "nomexercici" Then
                        'No facis res

                    Else
                        If Not Instruccio = "" Then
                            Instruccio = Instruccio & ","
                        End If

                        If Not ValorInsertUpdate = "" Then
                            ValorInsertUpdate = ValorInsertUpdate & ","
                        End If

                        Instruccio = Instruccio & NomColumnaSQL(dsT.Tables(nomTaula).Columns(i).ColumnName.ToLower)
                        ValorInsertUpdate = ValorInsertUpdate & RetornarVal(fila(i))

                    End If

                Next

                'INSERT
                con.ExecutaInsert("Insert Into " & nomTaulaIns & " (" & Instruccio & ") VALUES (" & ValorInsertUpdate & ")")

            Next

        Catch ex As Exception
            GuardardadesTaulaBalanc = False
            MsgBox(ex.Message)

        End Try


    End Function

    Private Function GuardarDadesTaula(ByRef dsT As DataSetGeneral.DatasetGral, ByRef nomTaula As String) As Boolean
        GuardarDadesTaula = True
        Dim i As Integer
        Dim cnt As Integer
        Dim Instruccio As String
        Dim ValorInsertUpdate As String 'part del maxim de 30 valors
        Dim instructValors As String 'part del maxim de 30 valors
        Dim t As Integer 'el nmero de taula en la que estic
        Dim nomTaulaIns As String
        Dim fila As DataRow


        Dim maximExerc As String
        Dim llistaExercicis() As String
        Dim exerc As String
        GuardarDadesTaula = True
        t = 0
        cnt = 0
        Instruccio = ""
        ValorInsertUpdate = ""
        instructValors = ""
        nomTaulaIns = nomTaula.ToLower
        If nomTaulaIns = "conceptes" Then nomTaulaIns = "concepte"


        'nomet he de borrar els valors de l'empresa
        Try
            ' The file table "conceptes" is stored in the "concepte" table. "venciment" skips
            ' deletion entirely, so its new rows are added next to the existing ones.
            If nomTaula.ToLower = "conceptes" Then
                con.ExecutaInsert("Delete from concepte WHERE Idempresa=" & GV.GVIdEmpresa & " AND NomExercici=" & RetornarVal(GV.GVNomExercici))

                GoTo endrestaula
            ElseIf nomTaula.ToLower = "venciment" Then
                GoTo endrestaula

            End If

            con.ExecutaInsert("Delete from " & nomTaula.ToLower & " WHERE Idempresa=" & GV.GVIdEmpresa & " AND NomExercici=" & RetornarVal(GV.GVNomExercici))

endrestaula:

        Catch ex As Exception

        End Try


        Try
            'cas de concepte s'estan importan de la taula antiga on el nom és diferent
            If nomTaula.ToLower = "concepte" Then
                ' nomTaula is ByRef, so the caller's variable also becomes "conceptes".
                ' nomTaulaIns keeps "concepte" as the insert target.
                nomTaula = "conceptes"
            End If


            'ara si en el cas de canvis d'exercici busco quina és l'ultima i el nom de
            Dim ultimExerc As String = ""
            Dim trobatExecer As Boolean = False

            Try
                'primer busco el darrer exercici
                maximExerc = ""
                For Each fila In dsT.Tables(nomTaula).Rows
                    If Not maximExerc.Contains(fila.Item("NomExercici")) Then
                        maximExerc = maximExerc & "###" & fila.Item("NomExercici")
                    End If
                Next

                ' The list is built as "###A###B" and split on '#', so it holds empty entries. For
                ' "###2019###2020" the parts are "", "", "", "2019", "", "", "2020", and the empty
                ' parts never beat a real name.
                llistaExercicis = maximExerc.Split("#")

                For Each exerc In llistaExercicis
                    ' Years are compared by their number ("10" ranks above "9"), then as text.
                    If exerc <> "" AndAlso (ultimExerc = "" OrElse Val(exerc) > Val(ultimExerc) OrElse (Val(exerc) = Val(ultimExerc) AndAlso exerc > ultimExerc)) Then ultimExerc = exerc
                Next

            Catch ex As Exception
                ' If the NomExercici column is missing or the scan fails, every row of the file is
                ' imported instead of only the last year's rows.
                trobatExecer = True

            End Try


            Dim amagarRegistre As Boolean
            amagarRegistre = True 'al principi amago el registre i el què que aparegui ha de ser el buscat

            ' The rows go into the table by position, with no column list, so the order of the
            ' file's columns must match the table's column order.
            For Each fila In dsT.Tables(nomTaula).Rows

                If trobatExecer = True Then
                    amagarRegistre = True

                Else

                    'busco quin és el darrer exercici
                    If fila.Item("NomExercici") = ultimExerc Then
                        'aquest és el bo
                        amagarRegistre = True
                    Else
                        amagarRegistre = False
                    End If
                End If


                ' When amagarRegistre is True the row is inserted, so only rows of the last year
                ' found in the file get through.
                If amagarRegistre = True Then  'posem la restricció que en els informes especials només s'agafi l'ultim exercici
                    For i = 0 To fila.ItemArray.Length - 1


                        If dsT.Tables(nomTaula).Columns(i).ColumnName.ToLower = "id" Then
                            If ValorInsertUpdate = "" Then
                                ' Currency rows keep the id from the file. Every other table sends
                                ' NULL and leaves the id to the database.
                                If nomTaula.ToLower = "moneda" Then
                                    'per a les monedes poso el meu id que és Ptas
                                    ValorInsertUpdate = RetornarVal(fila(i))
                                Else
                                    ValorInsertUpdate = "NULL"

                                End If
                            Else
                                If nomTaula.ToLower = "moneda" Then
                                    'per a les monedes poso el meu id que és Ptas
                                    ValorInsertUpdate = ValorInsertUpdate & "," & RetornarVal(fila(i))
                                Else
                                    ValorInsertUpdate = ValorInsertUpdate & ",NULL"

                                End If

                            End If
                        ElseIf dsT.Tables(nomTaula).Columns(i).ColumnName.ToLower = "idempresa" Then
                            If ValorInsertUpdate = "" Then
                                ' Whatever company and year the file holds, the rows are written
                                ' under the current company and year.
                                ValorInsertUpdate = GV.GVIdEmpresa
                            Else
                                ValorInsertUpdate = ValorInsertUpdate & "," & GV.GVIdEmpresa
                            End If

                        ElseIf dsT.Tables(nomTaula).Columns(i).ColumnName.ToLower = "nomexercici" Then
                            If ValorInsertUpdate = "" Then
                                ValorInsertUpdate = RetornarVal(GV.GVNomExercici)
                            Else
                                ValorInsertUpdate = ValorInsertUpdate & "," & RetornarVal(GV.GVNomExercici)
                            End If

                        Else

                            If ValorInsertUpdate = "" Then
                                ValorInsertUpdate = RetornarVal(fila(i))
                            Else
                                ValorInsertUpdate = ValorInsertUpdate & "," & RetornarVal(fila(i))
                            End If
                        End If

                    Next

                    If instructValors = "" Then
                        instructValors = "(" & ValorInsertUpdate & ")"
                        ValorInsertUpdate = ""
                    Else
                        instructValors = instructValors & ",(" & ValorInsertUpdate & ")"
                        ValorInsertUpdate = ""
                    End If

                    cnt = cnt + 1
                    ' Sends 50 rows per INSERT. For 120 rows that means batches of 50, 50 and 20,
                    ' the last one sent after the loop.
                    If cnt = 50 Then
                        'cada vegada que toqui descarrego el que pugui
                        con.ExecutaInsert("Insert Into " & nomTaulaIns & " VALUES" & instructValors)
                        cnt = 0
                        ValorInsertUpdate = ""
                        instructValors = ""
                    End If


                End If

            Next

            'al acabar el darrer sempre s'ha de fer un insert
            If Not instructValors = "" Then
                con.ExecutaInsert("Insert Into " & nomTaulaIns & " VALUES" & instructValors)
                ValorInsertUpdate = ""
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            GuardarDadesTaula = False

        End Try


    End Function

    ''' <summary>
    ''' Same positional batch insert, but the company and year come from the arguments. There is no
    ''' filtering by last year, so every row in the file is imported.
    ''' </summary>
    Private Function GuardarDadesTaula(ByRef dsT As DataSetGeneral.DatasetGral, ByRef nomTaula As String, ByVal idEmpresa As Integer, ByVal nomExercici As String) As Boolean

        GuardarDadesTaula = True
        Dim i As Integer
        Dim cnt As Integer
        Dim Instruccio As String
        Dim ValorInsertUpdate As String 'part del maxim de 30 valors
        Dim instructValors As String 'part del maxim de 30 valors
        Dim nomTaulaIns As String
        Dim fila As DataRow
        GuardarDadesTaula = True
        cnt = 0
        Instruccio = ""
        ValorInsertUpdate = ""
        instructValors = ""
        nomTaulaIns = nomTaula.ToLower
        If nomTaulaIns = "conceptes" Then nomTaulaIns = "concepte"

        'Simplement esborro els conceptes
        Try
            If nomTaula.ToLower = "conceptes" Then
                con.ExecutaInsert("Delete from concepte WHERE Idempresa=" & idEmpresa & " AND NomExercici=" & RetornarVal(nomExercici))

            Else
                con.ExecutaInsert("Delete from " & nomTaula.ToLower & " WHERE Idempresa=" & idEmpresa & " AND NomExercici=" & RetornarVal(nomExercici))
            End If

        Catch ex As Exception

        End Try

        Try
            'cas de concepte s'estan importan de la taula antiga on el nom és diferent
            If nomTaula.ToLower = "concepte" Then
                nomTaula = "conceptes"
            End If

            For Each fila In dsT.Tables(nomTaula).Rows

                For i = 0 To fila.ItemArray.Length - 1

                    If dsT.Tables(nomTaula).Columns(i).ColumnName.ToLower = "id" Then
                        If ValorInsertUpdate = "" Then
                            If nomTaula.ToLower = "moneda" Then
                                'per a les monedes poso el meu id que és Ptas
                                ValorInsertUpdate = RetornarVal(fila(i))
                            Else
                                ValorInsertUpdate = "NULL"
                            End If
                        Else
                            If nomTaula.ToLower = "moneda" Then
                                'per a les monedes poso el meu id que és Ptas
                                ValorInsertUpdate = ValorInsertUpdate & "," & RetornarVal(fila(i))
                            Else
                                ValorInsertUpdate = ValorInsertUpdate & ",NULL"
                            End If
                        End If

                    ElseIf dsT.Tables(nomTaula).Columns(i).ColumnName.ToLower = "idempresa" Then
                        If ValorInsertUpdate = "" Then
                            ValorInsertUpdate = idEmpresa
                        Else
                            ValorInsertUpdate = ValorInsertUpdate & "," & idEmpresa
                        End If

                    ElseIf dsT.Tables(nomTaula).Columns(i).ColumnName.ToLower = "nomexercici" Then
                        If ValorInsertUpdate = "" Then
                            ValorInsertUpdate = RetornarVal(nomExercici)
                        Else
                            ValorInsertUpdate = ValorInsertUpdate & "," & RetornarVal(nomExercici)
                        End If

                    Else
                        If ValorInsertUpdate = "" Then
                            ValorInsertUpdate = RetornarVal(fila(i))
                        Else
                            ValorInsertUpdate = ValorInsertUpdate & "," & RetornarVal(fila(i))
                        End If

                    End If

                Next

                'Omplo la SQL
                If instructValors = "" Then
                    instructValors = "(" & ValorInsertUpdate & ")"
                    ValorInsertUpdate = ""
                Else
                    instructValors = instructValors & ",(" & ValorInsertUpdate & ")"
                    ValorInsertUpdate = ""
                End If

                cnt = cnt + 1
                If cnt = 50 Then
                    'cada vegada que toqui descarrego el que pugui
                    con.ExecutaInsert("Insert Into " & nomTaulaIns & " VALUES" & instructValors)
                    cnt = 0
                    ValorInsertUpdate = ""
                    instructValors = ""
                End If


            Next

            'al acabar el darrer sempre s'ha de fer un insert
            If Not instructValors = "" Then
                con.ExecutaInsert("Insert Into " & nomTaulaIns & " VALUES" & instructValors)
                ValorInsertUpdate = ""
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Return False

        End Try


    End Function

    ''' <summary>
    ''' A backtick inside the name is doubled, so a`b becomes `a``b`.
    ''' </summary>
    Private Function NomColumnaSQL(ByVal nom As String) As String
        'retorna el nom de columna entre accents greus
        Return "`" & nom.Replace("`", "``") & "`"
    End Function

    ''' <summary>
    ''' A DBNull value becomes NULL, and so does Nothing, because its ToString throws and the Catch
    ''' returns NULL.
    ''' </summary>
    Private Function RetornarVal(ByVal x As Object) As String
        Dim unStr As String = ""

        'retorna el valor en format de SQL
        'bàsicament si el valor que li envio és NULL em retornarà un NULL
        'si no, pondrà entre comes
        Try

            If x Is System.DBNull.Value Then
                unStr = "NULL"

            ElseIf TypeOf (x) Is Decimal Or TypeOf (x) Is Double Then
                'El Replace és per a que el rebi en puntuador americà
                unStr = "'" & x.ToString.Replace(",", ".") & "'"

            Else
                'ho faig ja directament el replace aquell de les cometes aquestes seria \'
                unStr = "'" & MySqlHelper.EscapeString(x.ToString) & "'"
            End If

        Catch ex As Exception
            unStr = "NULL"

        End Try

        Return unStr
    End Function

    Private Sub btnGifEsperaCarrega_Click(sender As Object, e As EventArgs) Handles btnGifEsperaCarrega.Click
        'Imatge utilitzada en la transició entre el logo i el programa
        Dim sNomImatge As String = ""

        If ofdGifEspera.ShowDialog = DialogResult.OK Then
            ' The current image must be disposed first, because Image.FromFile keeps its file
            ' locked until then. The return value is ignored, so the copy is attempted even when
            ' the delete failed.
            eliminaGifEspera()

            sNomImatge = ofdGifEspera.FileName
            pbGifEspera.Image = Image.FromFile(sNomImatge)

            Try
                ' The copy overwrites any existing espera.gif. If the copy fails, the picture box
                ' is cleared and a message is shown.
                My.Computer.FileSystem.CopyFile(sNomImatge, My.Application.Info.DirectoryPath & "\Logos\espera.gif", True)
            Catch ex As Exception
                pbGifEspera.Image.Dispose()
                pbGifEspera.Image = Nothing
                MsgBox("No s'ha pogut desar la imatge d'espera: " & ex.Message)
            End Try

        End If

    End Sub

    Private Sub btnGifEsperaElimina_Click(sender As Object, e As EventArgs) Handles btnGifEsperaElimina.Click
        Me.eliminaGifEspera()
    End Sub

    Private Function eliminaGifEspera() As Boolean
        Dim ok = False

        If pbGifEspera.Image IsNot Nothing Then
            pbGifEspera.Image.Dispose()
            pbGifEspera.Image = Nothing
            Dim RutaLogos = My.Application.Info.DirectoryPath & "\Logos\"

            Try
                ' The delete fails while another instance still has the file open, which is why
                ' the message asks every user to close the program.
                My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\Logos\espera.gif", FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                ok = True

            Catch ex As Exception
                MsgBox("Per poder canviar la imatge d'espera cal que tots els usuaris tanquin el programa i entrar de nou a l'apartat de 'Configuració'.")

            End Try
        Else
            ' With no image loaded there is nothing to release, so this counts as success.
            ok = True
        End If

        Return ok
    End Function

#End Region

    Private Sub btnSubstitCompte_Click(sender As Object, e As EventArgs) Handles btnSubstitCompte.Click
        ' The second argument selects the mode. The cost-centre button passes 1 with the same
        ' connection.
        Dim frmSubsCompte = New SubsCompte(Me.con, 0)
        frmSubsCompte.Show()
    End Sub

    Private Sub btnSubstCCost_Click(sender As Object, e As EventArgs) Handles btnSubstCCost.Click
        Dim frmSubsCompte = New SubsCompte(Me.con, 1)
        frmSubsCompte.Show()
    End Sub

    Private Sub bRevisarNumMajor_Click(sender As Object, e As EventArgs) Handles bRevisarNumMajor.Click
        Dim revisarNumMajor = New NumsLliuresMajor(Me.con)
        revisarNumMajor.Show()
    End Sub

    Private Sub bDeleteOperacions_Click(sender As Object, e As EventArgs) Handles bDeleteOperacions.Click
        Dim demVal As New ValidacioUsrTasques.UsrValidacio(Me.con)
        ' Operations are deleted only when the user validation dialog returns OK.
        If demVal.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            esborraOperacions()
        End If
    End Sub

End Class
