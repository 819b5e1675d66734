' Sets the tax account on one row of the LlibreMajor table in ds, choosing it from the row's SiIVA
' and TipoFactura columns. It also looks up single PlaCompte columns for an account. Both lookups
' run on the shared connection con.myCon, filtered by the form's IdEmpresa and NomExercici, so
' that connection must be open first. Any error in getCompteIGI is swallowed, so the row can be
' left partly updated.
Imports MySql.Data.MySqlClient

Partial Public Class ImportacioExterior
    Inherits System.Windows.Forms.Form

#Region "Card Renda II o llibre major, calculem la compte amb l'impost asociat a facturacio vendes i compres segons el cas"

    Private Sub getCompteIGI(ByVal cont As Integer)

        ' i stays 0 unless one of the lookups below replaces it, so a result of 0 or less is
        ' treated as no account found.
        Dim i As Integer = 0 'i = index retornat per la Replica

        Try

            ' A null SiIVA, a SiIVA other than 1, or a null TipoFactura each clear BaseImponible
            ' and leave the row's Compte unchanged.
            If (ds.Tables("LlibreMajor").Rows(cont).Item("SiIVA") Is DBNull.Value) Then
                ds.Tables("LlibreMajor").Rows(cont).Item("BaseImponible") = DBNull.Value
                Exit Sub
            End If

            If Not (ds.Tables("LlibreMajor").Rows(cont).Item("SiIVA") = 1) Then
                ds.Tables("LlibreMajor").Rows(cont).Item("BaseImponible") = DBNull.Value
                Exit Sub
            End If


            If (ds.Tables("LlibreMajor").Rows(cont).Item("TipoFactura") Is DBNull.Value) Then
                ds.Tables("LlibreMajor").Rows(cont).Item("BaseImponible") = DBNull.Value
                Exit Sub
            End If

            ' Only types 1 and 2 set Compte. Any other type skips straight to the cost-centre
            ' step.
            Select Case ds.Tables("LlibreMajor").Rows(cont).Item("TipoFactura")

                Case 1      'factura de vendes

                    i = rutines.GetCompteImpostVendes()

                    If i > 0 Then
                        ds.Tables("LlibreMajor").Rows(cont).Item("Compte") = i
                    Else
                        ' When no account is found, the row still gets a number plus a DescCompte
                        ' message, so the missing account shows up in the grid instead of a blank.
                        ds.Tables("LlibreMajor").Rows(cont).Item("Compte") = 99999998
                        ds.Tables("LlibreMajor").Rows(cont).Item("DescCompte") = "**Compte impost vendes inexistent**"
                    End If

                Case 2      'factura de compres

                    i = getCompteFactCompres(cont)

                    If i > 0 Then
                        ds.Tables("LlibreMajor").Rows(cont).Item("Compte") = i
                    Else
                        ds.Tables("LlibreMajor").Rows(cont).Item("Compte") = 99999999
                        ds.Tables("LlibreMajor").Rows(cont).Item("DescCompte") = "**Compte impost compres inexistent**"
                    End If

            End Select

            'Si hi ha centre de cost per defecte al pla de compte el desem
            If rutines.getEstatProposarCCAnterior() = False Then
                ' This runs for types 1 and 2 and for any other type. It is skipped only when the
                ' previous cost centre is being proposed.
                ds.Tables("LlibreMajor").Rows(cont).Item("CentreCost") = rutines.getCodiCentreCost().ToString
            End If


        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "A partir de la compte obtenim la forma de pagament i la seva descripcio"
    Private Function FPagCompte(ByVal compte As String) As String
        Dim res = ""
        Try
            Dim myCommand As New MySqlCommand("Select FormaPagament from PlaCompte where IdEmpresa = @IdEmpresa and " & _
            "NomExercici = @NomExercici and compte = @compte", con.myCon)
            myCommand.Parameters.AddWithValue("@IdEmpresa", CStr(IdEmpresa))
            myCommand.Parameters.AddWithValue("@NomExercici", NomExercici)
            myCommand.Parameters.AddWithValue("@compte", compte)
            ' With no matching row, ExecuteScalar returns Nothing and ToString throws, which the
            ' catch turns into "". A DBNull column also yields "".
            res = (myCommand.ExecuteScalar()).ToString

        Catch ex As Exception
            res = ""
        End Try
        Return res
    End Function

    Private Function DescComptePlaCompte(ByVal compte As String) As String
        Dim res = ""
        Try
            Dim myCommand As New MySqlCommand("Select Designacio from PlaCompte where IdEmpresa = @IdEmpresa and " & _
            "NomExercici = @NomExercici and compte = @compte", con.myCon)
            myCommand.Parameters.AddWithValue("@IdEmpresa", CStr(IdEmpresa))
            myCommand.Parameters.AddWithValue("@NomExercici", NomExercici)
            myCommand.Parameters.AddWithValue("@compte", compte)
            ' This works like FPagCompte: a missing account, a null Designacio or any failure all
            ' return "".
            res = (myCommand.ExecuteScalar()).ToString

        Catch ex As Exception
            res = ""
        End Try
        Return res
    End Function
#End Region

End Class
