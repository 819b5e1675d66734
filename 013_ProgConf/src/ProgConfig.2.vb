Imports System.Drawing.Imaging
Imports MySql.Data.MySqlClient.MySqlException
Imports MySql.Data.MySqlClient
Imports MySql.Data.Types
Imports ClassesBd
Imports DataSetGeneral
Partial Public Class ProgConfig
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Per a seleccionar la taula desitjada des de LlistaTaules
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared SelTaula As String


    ''' <summary>
    ''' Fills TXTComptesIVendes and TXTDescCompteIVendes from the AjudaCompte lookup dialog. Which
    ''' box holds text decides the search: a typed account number is tried first, then a description
    ''' fragment, and with both empty the whole chart for the current company and exercise is
    ''' listed.
    ''' </summary>
    Private Sub BTCompteIVendes_Click(sender As System.Object, e As System.EventArgs) Handles BTCompteIVendes.Click
        ' This is the same call EsPare makes to fill DSDADES.PlaCompte. The FindByCompte checks
        ' after the dialog read that table, so the call comes before any lookup.
        omplirDScomptes("")
        ' Spaces are stripped before the test, so a box holding only blanks counts as empty and
        ' the description branch is tried next; "43 0" is searched as "430".
        If Not String.IsNullOrEmpty(TXTComptesIVendes.Text.Replace(" ", "")) Then

            ' Prefix search: the account is cast to char and matched with LIKE 'text%', so "430"
            ' finds 430, 4300 and 43001. The stripped text is escaped for the SQL and also passed
            ' on to the dialog as a second argument.
            Dim aj As New AjudesPetites.AjudaCompte(con, "Select * From placompte Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' and idEmpresa=" & GlobalVars.GV.GVIdEmpresa & " And cast(Compte as char) like'" & MySqlHelper.EscapeString(TXTComptesIVendes.Text.Replace(" ", "")) & "%'", TXTComptesIVendes.Text.Replace(" ", ""))

            ' The dialog is modal and does not return the pick; it is read afterwards from the
            ' shared AjudesPetites.Valors.getCompte.
            aj.ShowDialog()


            ' If the dialog was closed without a choice, or the account is not in the loaded
            ' chart, FindByCompte gives Nothing and both boxes keep their current text.
            If DSDADES.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) IsNot Nothing Then
                TXTComptesIVendes.Text = DSDADES.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                ' An error reading Designacio is caught with no action, so the number is still
                ' written while the description box keeps its old text.
                Try
                    TXTDescCompteIVendes.Text = DSDADES.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
                Catch ex As Exception

                End Try

            End If

        ElseIf Not String.IsNullOrEmpty(TXTDescCompteIVendes.Text) Then
            Dim aj As New AjudesPetites.AjudaCompte(con)
            ' This is a contains-match, because the fragment is wrapped in % on both sides; "banc"
            ' finds every designation that includes it.
            aj.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' and Designacio Like'%" & MySqlHelper.EscapeString(TXTDescCompteIVendes.Text) & "%' and idEmpresa=" & GlobalVars.GV.GVIdEmpresa)

            aj.ShowDialog()


            If DSDADES.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) IsNot Nothing Then
                TXTComptesIVendes.Text = DSDADES.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                Try
                    TXTDescCompteIVendes.Text = DSDADES.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
                Catch ex As Exception

                End Try

            End If

        Else
            Dim aj As New AjudesPetites.AjudaCompte(con)
            ' With no text in either box, every account of the current company and exercise is
            ' offered.
            aj.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' and idEmpresa=" & GlobalVars.GV.GVIdEmpresa)

            aj.ShowDialog()


            If DSDADES.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) IsNot Nothing Then
                TXTComptesIVendes.Text = DSDADES.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                Try
                    TXTDescCompteIVendes.Text = DSDADES.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
                Catch ex As Exception

                End Try

            End If


        End If
        ' Runs after whichever branch was taken, once the chosen account has already been copied
        ' into the boxes.
        AjudesPetites.Valors.natejarVars()
    End Sub
    ''' <summary>
    ''' Uses the same three-branch lookup as BTCompteIVendes_Click, wired to BTCompteIGIDespesesBanc
    ''' and its two boxes. A change to the queries or the branch order has to be repeated in all
    ''' three handlers.
    ''' </summary>
    Private Sub BTCompteIVendes2_Click(sender As System.Object, e As System.EventArgs) Handles BTCompteIGIDespesesBanc.Click
        omplirDScomptes("")
        If Not String.IsNullOrEmpty(TXTCompteIGIDespesesBanc.Text.Replace(" ", "")) Then

            Dim aj As New AjudesPetites.AjudaCompte(con, "Select * From placompte Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' and idEmpresa=" & GlobalVars.GV.GVIdEmpresa & " And cast(Compte as char) like'" & MySqlHelper.EscapeString(TXTCompteIGIDespesesBanc.Text.Replace(" ", "")) & "%'", TXTCompteIGIDespesesBanc.Text.Replace(" ", ""))

            aj.ShowDialog()


            If DSDADES.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) IsNot Nothing Then
                TXTCompteIGIDespesesBanc.Text = DSDADES.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                Try
                    TXTDescCompteIGIDespesesBanc.Text = DSDADES.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
                Catch ex As Exception

                End Try

            End If

        ElseIf Not String.IsNullOrEmpty(TXTDescCompteIGIDespesesBanc.Text) Then
            Dim aj As New AjudesPetites.AjudaCompte(con)
            aj.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' and Designacio Like'%" & MySqlHelper.EscapeString(TXTDescCompteIGIDespesesBanc.Text) & "%' and idEmpresa=" & GlobalVars.GV.GVIdEmpresa)

            aj.ShowDialog()


            If DSDADES.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) IsNot Nothing Then
                TXTCompteIGIDespesesBanc.Text = DSDADES.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                Try
                    TXTDescCompteIGIDespesesBanc.Text = DSDADES.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
                Catch ex As Exception

                End Try

            End If

        Else
            Dim aj As New AjudesPetites.AjudaCompte(con)
            aj.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' and idEmpresa=" & GlobalVars.GV.GVIdEmpresa)

            aj.ShowDialog()


            If DSDADES.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) IsNot Nothing Then
                TXTCompteIGIDespesesBanc.Text = DSDADES.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                Try
                    TXTDescCompteIGIDespesesBanc.Text = DSDADES.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
                Catch ex As Exception

                End Try

            End If


        End If
        AjudesPetites.Valors.natejarVars()
    End Sub
    ''' <summary>
    ''' Uses the same three-branch lookup again, this time for TXTComptesIVendes3 and
    ''' TXTDescCompteIVendes3.
    ''' </summary>
    Private Sub BTCompteIVendes3_Click(sender As System.Object, e As System.EventArgs) Handles BTCompteIVendes3.Click
        omplirDScomptes("")
        If Not String.IsNullOrEmpty(TXTComptesIVendes3.Text.Replace(" ", "")) Then

            Dim aj As New AjudesPetites.AjudaCompte(con, "Select * From placompte Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' and idEmpresa=" & GlobalVars.GV.GVIdEmpresa & " And cast(Compte as char) like'" & MySqlHelper.EscapeString(TXTComptesIVendes3.Text.Replace(" ", "")) & "%'", TXTComptesIVendes3.Text.Replace(" ", ""))

            aj.ShowDialog()


            If DSDADES.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) IsNot Nothing Then
                TXTComptesIVendes3.Text = DSDADES.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                Try
                    TXTDescCompteIVendes3.Text = DSDADES.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
                Catch ex As Exception

                End Try

            End If

        ElseIf Not String.IsNullOrEmpty(TXTDescCompteIVendes3.Text) Then
            Dim aj As New AjudesPetites.AjudaCompte(con)
            aj.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' and Designacio Like'%" & MySqlHelper.EscapeString(TXTDescCompteIVendes3.Text) & "%' and idEmpresa=" & GlobalVars.GV.GVIdEmpresa)

            aj.ShowDialog()


            If DSDADES.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) IsNot Nothing Then
                TXTComptesIVendes3.Text = DSDADES.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                Try
                    TXTDescCompteIVendes3.Text = DSDADES.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
                Catch ex As Exception

                End Try

            End If

        Else
            Dim aj As New AjudesPetites.AjudaCompte(con)
            aj.OmplirDsPlCompteTemp("Select * From placompte Where NomExercici='" & GlobalVars.GV.GVNomExercici & "' and idEmpresa=" & GlobalVars.GV.GVIdEmpresa)

            aj.ShowDialog()

            If DSDADES.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte) IsNot Nothing Then
                TXTComptesIVendes3.Text = DSDADES.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Compte
                Try
                    TXTDescCompteIVendes3.Text = DSDADES.PlaCompte.FindByCompte(AjudesPetites.Valors.getCompte).Designacio
                Catch ex As Exception

                End Try

            End If
        End If
        AjudesPetites.Valors.natejarVars()
    End Sub
    Private Sub BTEliminarImatge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTEliminarImatge.Click
        BorrarLogo()
    End Sub
    Private Sub BTRutaImpExp_Click(sender As System.Object, e As System.EventArgs) Handles BTRutaImpExp.Click
        ' The folder dialog's result is not checked; on Cancel, SelectedPath keeps its previous
        ' value, and that value is copied into the box.
        FDImpressionsEspecials.ShowDialog()
        TXTRutaImpExp.Text = FDImpressionsEspecials.SelectedPath
    End Sub
    ''' <summary>
    ''' Returns True when some row of DSDADES.PlaCompte names ComptePare as its CompteSuperior. For
    ''' example, rows 4300 and 4301 with CompteSuperior '430' make EsPare("430") True.
    ''' </summary>
    Private Function EsPare(ByVal ComptePare As String) As Boolean
        Dim esPareRes As Boolean = False
        ' Any error while loading or filtering makes the result False, the same answer as for an
        ' account with no children.
        Try
            'posem un Try per si nes un compte no donara un error
            If DSDADES.PlaCompte.Rows.Count > 0 Then
                ' This is a DataTable filter expression, not SQL. The account is compared as a
                ' quoted string against CompteSuperior.
                If DSDADES.PlaCompte.Select("CompteSuperior='" & ComptePare & "'", "").Length > 0 Then
                    'es pare 
                    esPareRes = True
                Else
                    'no ho es
                    esPareRes = False
                End If
            Else
                'ompilem el DS i mirem
                omplirDScomptes("")
                ' The table was empty, so it is loaded before filtering. If it is still empty
                ' afterwards, Select finds no rows and the result is False.
                If DSDADES.PlaCompte.Select("CompteSuperior='" & ComptePare & "'", "").Length > 0 Then
                    'es pare 
                    esPareRes = True
                Else
                    'no ho es
                    esPareRes = False
                End If

            End If
        Catch ex As Exception
            esPareRes = False
        End Try

        Return esPareRes
    End Function
    ''' <summary>
    ''' Crea els comptes que manquen a la taula del placompte de cada moneda introduida a la taula moneda,des dun compte
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CrearCompteMonedes(ByVal c As String, ByVal d As String)
        ' The currencies go into a separate DatasetGral, so DSDADES is left untouched.
        Dim datset_Monedes As New DataSetGeneral.DatasetGral
        Dim ADmonedes As MySqlDataAdapter
        Dim sql_insert As String = ""
        Dim valors As New List(Of String)
        Try
            ' Only the currencies of the current company and exercise are read. If the read fails,
            ' the method leaves without inserting anything.
            ADmonedes = New MySqlDataAdapter("Select * from moneda where idempresa=" & GlobalVars.GV.GVIdEmpresa & " and nomExercici='" & GlobalVars.GV.GVNomExercici & "'", con.myCon)
            If ADmonedes.Fill(datset_Monedes, "Moneda") < 0 Then GoTo Sortir 'obrim les monedes de la empresa i exercici
        Catch ex As Exception
            GoTo Sortir
        End Try
        'recorrem totes les monedes existents
        For Each fi As DataRow In datset_Monedes.Moneda.Rows
            ' Each currency's account number comes from compteMoneda(c, Id). An account already in
            ' placompte is skipped, so running this twice creates no duplicates.
            Try
                'comprobem que el compte corresponent a la moneda existeix
                If con.Existeix("Select * from placompte Where (idempresa=" & GlobalVars.GV.GVIdEmpresa & " and NomExercici='" & GlobalVars.GV.GVNomExercici & "') and compte=" & compteMoneda(c, fi("Id"))) Then
                    GoTo SeguentFila
                End If
                'si nombra concatenem
                If sql_insert = "" Then
                    ' This builds one VALUES tuple in placompte's column order: the new account,
                    ' the designation parameter, the parent c, 1, 'Actiu', the company, the
                    ' escaped exercise name, and NULL for the other columns. A change to the
                    ' table's columns breaks this positional insert.
                    sql_insert = "(" & compteMoneda(c, fi("Id")) & "," & "@p" & valors.Count & "," & c & "," & "1" & "," & "'Actiu',NULL,NULL,NULL,NULL," & GlobalVars.GV.GVIdEmpresa & ",NULL,NULL,'" & MySqlHelper.EscapeString(GlobalVars.GV.GVNomExercici) & "',NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL)"
                Else
                    ' Later tuples are appended after a comma, so all the missing accounts go into
                    ' one multi-row INSERT.
                    sql_insert = sql_insert & ",(" & compteMoneda(c, fi("Id")) & "," & "@p" & valors.Count & "," & c & "," & "1" & "," & "'Actiu',NULL,NULL,NULL,NULL," & GlobalVars.GV.GVIdEmpresa & ",NULL,NULL,'" & MySqlHelper.EscapeString(GlobalVars.GV.GVNomExercici) & "',NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL)"
                End If
                ' The designation is added after its tuple, so the tuple's @pN number equals that
                ' designation's index in valors. With d "Caixa" and currency "Euro" it becomes
                ' "Caixa Euro".
                valors.Add(d & " " & fi("NomMoneda"))
            Catch ex As Exception
                ' An error on any currency ends the method, and tuples already built for earlier
                ' currencies are not inserted either.
                MsgBox("Error al verificar el compte de la moneda " & fi("Id"))
                GoTo Sortir
            End Try
SeguentFila:
        Next
        ' If every currency already has its account, no statement is sent.
        If sql_insert = "" Then Exit Sub
        Try
            Using cmd As New MySqlCommand("Insert into placompte VALUES" & sql_insert, con.myCon)
                For i As Integer = 0 To valors.Count - 1
                    ' Binds each collected designation to the @p number that its tuple used.
                    cmd.Parameters.AddWithValue("@p" & i, valors(i))
                Next
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            MsgBox("Error al crear els comptes de moneda")
            GoTo Sortir
        End Try

Sortir:
    End Sub
    ''' <summary>
    ''' Appends the currency id to account c, padding a one-character id with a zero. For example, c
    ''' "5700" with id 3 gives "570003", and id 12 gives "570012". Ids of three or more characters
    ''' are appended unchanged.
    ''' </summary>
    Private Function compteMoneda(ByVal c As String, ByVal m As String)

        If m.Length = 1 Then
            Return c + "0" + m
        Else
            Return c + m
        End If
    End Function
    Private Sub BTVerificarBD_Click(sender As System.Object, e As System.EventArgs) Handles BTVerificarBD.Click
        ' A new verifier is created on every click and given the connection before verificarTBD
        ' runs.
        VeriBD = New VerificarBD.VerficadorBD
        VeriBD.passarCon(con)
        VeriBD.verificarTBD()
    End Sub
    Private Sub BTVerificarMajor_Click(sender As System.Object, e As System.EventArgs) Handles BTVerificarMajor.Click
        ' Shows the verifier form that is already kept. If Show throws, for example because the
        ' form was never created or was disposed after closing, a new one is built with the
        ' connection and shown.
        Try
            VeriBDM.Show()
        Catch ex As Exception
            VeriBDM = New VerificarBD.VerificarMajor(con)
            VeriBDM.Show()
        End Try
    End Sub

    Private Sub BtRenOperacions_Click(sender As System.Object, e As System.EventArgs) Handles BtRenOperacions.Click
        ' Opens a modal dialog that is given the shared connection. The same pattern is used for
        ' renumbering the entries below.
        Dim RO As New VerificarBD.RenumeraOperacions(con)
        RO.ShowDialog()
    End Sub
    Private Sub btRenApunt_Click(sender As System.Object, e As System.EventArgs) Handles btRenApunt.Click
        Dim RA As New VerificarBD.RenumeraApunts(con)
        RA.ShowDialog()

    End Sub

    ''' <summary>
    ''' Deleting data first needs ValidacioBDDalvanix to return OK. LlistaTaules then reports the
    ''' chosen table through the shared SelTaula.
    ''' </summary>
    Private Sub BTEliminarDadesTaula_Click(sender As System.Object, e As System.EventArgs) Handles BTEliminarDadesTaula.Click
        Dim valid As ValidacioBDDalvanix
        Dim ll As LlistaTaules
        Dim taula As String
        valid = New ValidacioBDDalvanix(con)
        ll = New LlistaTaules
        If valid.ShowDialog = Windows.Forms.DialogResult.OK Then
            ll.ShowDialog()
            ' In VB, a Nothing string compares equal to "", so a table list closed without a
            ' choice skips the delete.
            If SelTaula <> "" Then
                taula = SelTaula.ToLower
                ' Only these six tables can be emptied. The comparison uses the lowercased name,
                ' so "PlaCompte" also matches.
                If taula = "major" OrElse taula = "placompte" OrElse taula = "concepte" OrElse taula = "moneda" OrElse taula = "balancactiupassiu" OrElse taula = "pressupost" Then
                    'eliminem el avaluaem multiples casos (hi ha taules sense eliminar)
                    con.ExecutaInsert("Delete from " & SelTaula & " Where idempresa=" & GlobalVars.GV.GVIdEmpresa & " And nomexercici='" & GlobalVars.GV.GVNomExercici & "'")
                    ' The delete is limited to the current company and exercise; other companies'
                    ' rows in the same table are kept.
                    MsgBox("Dades de la taula " & SelTaula & " eliminades per l'exercici i empresa actual.")
                End If
            End If
        End If
        ' Cleared so that the next handler using SelTaula starts without a choice.
        SelTaula = ""
    End Sub

    ''' <summary>
    ''' Loads an XML file into the table chosen from LlistaTaules, behind the same
    ''' ValidacioBDDalvanix check as the delete.
    ''' </summary>
    Private Sub BTAfefirDadesTaula_Click(sender As System.Object, e As System.EventArgs) Handles BTAfefirDadesTaula.Click
        Dim DSTaula As New DataSetGeneral.DatasetGral
        Dim valid As ValidacioBDDalvanix
        Dim ll As LlistaTaules
        valid = New ValidacioBDDalvanix(con)
        ll = New LlistaTaules
        If valid.ShowDialog = Windows.Forms.DialogResult.OK Then
            ll.ShowDialog()
            If SelTaula <> "" Then
                ' The shared open-file dialog is switched to XML here and set back to the image
                ' filters at the end of the handler.
                ObrirFitxer.Filter = "Arxius XML|*.XML"
                If ObrirFitxer.ShowDialog = Windows.Forms.DialogResult.OK Then
                    'aci espera evaluar si es la taula correcta
                    Try
                        ' Constraints are turned off so that rows read with an inferred schema
                        ' load even without keys or matching columns.
                        DSTaula.EnforceConstraints = False
                        DSTaula.ReadXml(ObrirFitxer.FileName, System.Data.XmlReadMode.InferSchema)
                    Catch ex As Exception
                        MsgBox("Error al carregar el fitxer: " & ex.Message)
                        ' Returning here skips the resets at the end, so SelTaula and the XML
                        ' filter stay set until something else changes them.
                        Exit Sub
                    End Try
                    ' GuardarDadesTaula writes the loaded rows for the chosen table, and its
                    ' Boolean result picks the message shown.
                    If GuardarDadesTaula(DSTaula, SelTaula) Then
                        MsgBox("Dades guardades correctament per a la taula: " & SelTaula & ".")
                    Else
                        MsgBox("No s'han guardat correctament les dades per a la taula: " & SelTaula & ".")
                    End If

                End If

            End If
        End If
        SelTaula = ""
        ' Restores the jpg, bmp, gif and ico filters that the dialog uses outside this handler.
        ObrirFitxer.Filter = "Arxius Jpeg|*.jpg|Arxius bmp |*.bmp|Arxius Gif |*.gif| Arxius ico |*.ico"
    End Sub
End Class
