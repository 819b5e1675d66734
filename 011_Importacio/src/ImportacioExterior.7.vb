' Chooses the tax account for a purchase-invoice row of the LlibreMajor table in ds, and strips
' helper columns from that table. A row with Imporeso "06" gets the import tax account, but only
' when that account is nonzero.
Imports System.Data
Imports Microsoft.VisualBasic
Imports ClassesBd.AccesBD
Imports ClassesBd.RutinesUtilitaris

Partial Public Class ImportacioExterior
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the general purchase tax account unless row cont has Imporeso "06". In that case a
    ''' nonzero import account replaces it, and a zero one keeps the default.
    ''' </summary>
    Private Function getCompteFactCompres(ByVal cont As Integer) As Integer
        Dim clirectifico As Integer = rutines.GetCompteImpostCompres
        Dim valor As Integer = 0
        If Not IsDBNull(ds.Tables("LlibreMajor").Rows(cont)("Imporeso")) Then
            If ds.Tables("LlibreMajor").Rows(cont)("Imporeso") = "06" Then
                valor = rutines.GetCompteImpostCompresImportacio
                If valor <> 0 Then
                    clirectifico = valor
                End If
            End If
        End If
        Return clirectifico
    End Function


    Private Sub BorrarColumnesExtres()
        Dim cols As DataColumnCollection = ds.Tables("LlibreMajor").Columns
        cols.Remove("TipoFormato")
        cols.Remove("TipoRegistro")
        cols.Remove("TipoFactura")
        cols.Remove("LineaApunte")
        cols.Remove("Reserva")
        ' ReservaB may be absent, so a failure to remove it is ignored. Every other Remove call
        ' throws if its column is missing.
        Try
            cols.Remove("ReservaB")
        Catch ex As Exception
        End Try

        cols.Remove("IndicadorGenerado")
        cols.Remove("SubTipoFactura")
        cols.Remove("CuotaIVA")
        cols.Remove("PorcentajeIVA")
        cols.Remove("PorcentajeRecargo")
        cols.Remove("PorcentajeRetencion")
        cols.Remove("OperacionSujetaIva")
        cols.Remove("CuotaRetencion")
        cols.Remove("CuotaRecargo")
        cols.Remove("RegistroAnalitico")
        cols.Remove("TipoImporte")
        cols.Remove("SiIVA")
        cols = Nothing
        ' Commits pending row changes once the columns are gone.
        ds.Tables("LlibreMajor").AcceptChanges()
    End Sub

End Class
