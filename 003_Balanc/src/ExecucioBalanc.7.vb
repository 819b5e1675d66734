' Fills in an account box's description when the box loses focus. A dot in the typed text becomes
' enough zeros to make eight characters, so "57.1" gives "57000001". The account's Designacio is
' then looked up, and any failure leaves an empty description. The enum pairs each of four output
' modes with an alias.
Partial Public Class ExecucioBalanc
    Inherits System.Windows.Forms.Form

    Private Sub TxtCompteMin_LostFocus(sender As Object, e As EventArgs)
        Dim desComp As String = ""
        Try
            sender.text = Replace(sender.text, ".", "00000000".Substring(0, 9 - Len(sender.text)))
        Catch
        End Try
        Try
            desComp = DsGral.Placompte.FindByCompte(sender.text).Designacio
        Catch
        End Try
        If sender.name = TxtCompteMin.Name Then
            TxtDescComp1.Text = desComp
        Else
            TxtDescComp2.Text = desComp
        End If
    End Sub

    '****************************************************************************************************************
    Private Sub CBBalanc_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    Private Enum tipusVIE
        vistaPrevia
        impressio
        exportacio
        generarXML
        veureLlistat = vistaPrevia
        imprimir = impressio
        exportar = exportacio
        xmlXBRL = generarXML
    End Enum

End Class
