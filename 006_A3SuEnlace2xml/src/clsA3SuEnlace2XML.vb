Imports System.Globalization
Imports System.IO

''' <summary>
''' Converts an A3 "SuEnlace.DAT" export into G2Hermes&lt;Empresa&gt;.XML files (one per company code
''' found), written with the DataSetA3ToXML layout that ImportacioExterior reads.
''' SuEnlace.DAT is a fixed-width text file, one record of 254 characters per line. Every record
''' starts with: 1 TipoFormato, 2-6 company, 7-14 date (yyyyMMdd), 15 TipoRegistro, 16-27 account,
''' 28-57 account description. Then, by TipoRegistro:
''' - "0" entry, "1"/"2" invoice header (sales/purchases), "9" invoice detail: 58 TipoFactura,
'''   59-68 document (one operation per document), 69 LineaApunte, 70-99 concept, 100 TipoImporte
'''   (D/H), 101-114 amount, 115-116 subTipoFactura, 117-130 base, 131-135 VAT %, 136-149 VAT
'''   amount, 150-154 surcharge %, 155-168 surcharge, 169-173 withholding %, 174-187 withholding,
'''   188-189 Impreso, 190 OperacionSujetaIVA, 191-196 cost centre, 197-199 currency code, 200
'''   TipusMoneda, 201 RegistroAnalitico, 202-251 reserve, 252 ReservaB, 253 currency (E),
'''   254 IndicadorGenerado. A detail with a VAT amount also gives the VAT line (siIVA = 1,
'''   its rate in IGIValor).
''' - "C" account: 58 ActuSaldoIni, 59-72 opening balance, 73-86 NIF, 87-116 address, 117-146 town,
'''   147-158 phone, 159-162 extension, 163-174 fax, 175-204 e-mail, 205-250 Ampliacion, 251
'''   Reserva, 252 ReservaB, 253 MonedaEnlace, 254 IndicadorGenerado (IndicadorEnlace blank).
''' - "V" due date, "B" due date paid: 7-14 due date, 58 TipoVencimiento (C/P), 59-68 document,
'''   69 IndicadorAmpliacion, 70-99 concept, 100-113 amount, 114-121 invoice date, 122-133 treasury
'''   account, 134 FormaPago, 135-136 NumeroVencimiento, 137-252 reserve, 253 currency,
'''   254 IndicadorGenerado.
''' Amounts are a sign, ten digits, a point and two decimals ("+0000001234.50").
''' </summary>
Public Class clsA3SuEnlace2XML

    Private recuperarCC As Boolean
    Private codiCentreCost As String
    Private proposarCCAnterior As Boolean

    ''' <param name="recuperarCentreCost">Take the cost centre written on each entry.</param>
    ''' <param name="centreCostDefecte">Cost centre of the entries that carry none.</param>
    ''' <param name="proposarAnterior">An entry with no cost centre takes the previous entry's.</param>
    Public Sub New(ByVal recuperarCentreCost As Boolean, ByVal centreCostDefecte As String, ByVal proposarAnterior As Boolean)
        recuperarCC = recuperarCentreCost
        codiCentreCost = centreCostDefecte
        proposarCCAnterior = proposarAnterior
    End Sub

    ''' <summary>
    ''' Reads datPath and writes outDir\G2Hermes&lt;Empresa&gt;.XML. afegir adds to the XML already
    ''' there; ambVenciments keeps the due-date records; missatges shows the error that stopped the
    ''' conversion. Returns False when the file could not be read or written.
    ''' </summary>
    Public Function GenerarXML(ByVal datPath As String, ByVal outDir As String, ByVal afegir As Boolean,
                               ByVal ambVenciments As Boolean, ByVal missatges As Boolean) As Boolean
        Dim empreses As New Dictionary(Of Integer, DataSetA3ToXML)
        Dim operacions As New Dictionary(Of String, Long)
        Dim apunts As New Dictionary(Of Long, Integer)
        Dim ccAnterior As String = ""
        Dim id As Integer = 0
        Try
            For Each linia As String In File.ReadAllLines(datPath, Text.Encoding.GetEncoding(1252))
                If linia.Trim = "" Then Continue For
                linia = linia.PadRight(254)
                Dim empresa As Integer = CInt(Camp(linia, 2, 5))
                If Not empreses.ContainsKey(empresa) Then
                    empreses(empresa) = New DataSetA3ToXML
                    empreses(empresa).LlibreMajor.Columns.Add("IGIValor")
                    Dim fitxer As String = Path.Combine(outDir, "G2Hermes" & empresa & ".XML")
                    If afegir AndAlso File.Exists(fitxer) Then empreses(empresa).ReadXml(fitxer)
                End If
                Dim ds As DataSetA3ToXML = empreses(empresa)
                Dim tipus As String = Camp(linia, 15, 1)
                Dim data As String = Data8(Camp(linia, 7, 8))
                Select Case tipus
                    Case "C"
                        Dim r As DataRow = ds.PlaCompte.NewRow
                        r("Compte") = CLng(Camp(linia, 16, 12)) : r("Designacio") = Camp(linia, 28, 30)
                        r("IdEmpresa") = empresa : r("TipoFormato") = Camp(linia, 1, 1) : r("FechaAlta") = data
                        r("TiporRegistro") = tipus : r("ActuSaldoIni") = Camp(linia, 58, 1)
                        r("SaldoIni") = Import(Camp(linia, 59, 14)) : r("NIF") = Camp(linia, 73, 14)
                        r("Adreca") = Camp(linia, 87, 30) : r("Poblacio") = Camp(linia, 117, 30)
                        r("Telefono") = Camp(linia, 147, 12) : r("Extension") = Camp(linia, 159, 4)
                        r("Fax") = Camp(linia, 163, 12) : r("EMail") = Camp(linia, 175, 30)
                        r("Ampliacion") = Camp(linia, 205, 46) : r("Reserva") = Camp(linia, 251, 1)
                        r("ReservaB") = Camp(linia, 252, 1) : r("MonedaEnlace") = Camp(linia, 253, 1)
                        r("IndicadorGenerado") = Camp(linia, 254, 1)
                        ds.PlaCompte.Rows.Add(r)
                    Case "V", "B"
                        If Not ambVenciments Then Continue For
                        id += 1
                        Dim r As DataRow = ds.Venciment.NewRow
                        Dim importV As Decimal = Import(Camp(linia, 100, 14))
                        r("id") = id : r("compte") = CLng(Camp(linia, 16, 12)) : r("DescCompte") = Camp(linia, 28, 30)
                        r("Data") = data : r("Operacio") = Operacio(operacions, Camp(linia, 59, 10)) : r("Apunt") = "0"
                        r("Concepte") = Camp(linia, 70, 30) : r("Import") = importV
                        r(If(Camp(linia, 58, 1) = "P", "Credit", "Debit")) = importV
                        r("Xec") = 0 : r("Clau") = "V" : r("Divisa") = 1 : r("IdEmpresa") = empresa : r("FormaPagament") = 20
                        r("TipoFormato") = Camp(linia, 1, 1) : r("TipoRegistro") = tipus
                        r("TipoVencimiento") = Camp(linia, 58, 1) : r("IndicadorAmplicacion") = Camp(linia, 69, 1)
                        r("FechaFactura") = Data8(Camp(linia, 114, 8)) : r("CuentaTesoreria") = Camp(linia, 122, 12)
                        r("FormaPago") = Camp(linia, 134, 1) : r("NumeroVencimiento") = Camp(linia, 135, 2)
                        r("Reserva") = Camp(linia, 137, 116) : r("Moneda") = Camp(linia, 253, 1)
                        r("IndicadorGenerado") = Camp(linia, 254, 1)
                        ds.Venciment.Rows.Add(r)
                    Case Else
                        Dim numOp As Long = Operacio(operacions, Camp(linia, 59, 10))
                        Dim cc As String = If(recuperarCC, Camp(linia, 191, 6), "")
                        If cc = "" AndAlso proposarCCAnterior Then cc = ccAnterior
                        If cc = "" Then cc = codiCentreCost
                        ccAnterior = cc
                        Dim linies As New List(Of Decimal) From {Import(Camp(linia, 101, 14))}
                        Dim quotaIva As Decimal = Import(Camp(linia, 136, 14))
                        If tipus = "9" AndAlso quotaIva <> 0 Then linies.Add(quotaIva)
                        For l As Integer = 0 To linies.Count - 1
                            id += 1
                            apunts(numOp) = If(apunts.ContainsKey(numOp), apunts(numOp), 0) + 1
                            Dim r As DataRow = ds.LlibreMajor.NewRow
                            r("Operacio") = numOp : r("Apunt") = apunts(numOp) : r("Dates") = data
                            r("Moneda") = Camp(linia, 253, 1) : r("Compte") = Camp(linia, 16, 12) : r("DescCompte") = Camp(linia, 28, 30)
                            r(If(Camp(linia, 100, 1) = "H", "Credit", "Debit")) = linies(l)
                            r("Import") = linies(l) : r("IdEmpresa") = empresa : r("id") = id
                            r("Concepte") = Camp(linia, 70, 30) : r("CentreCost") = cc
                            r("Document") = Camp(linia, 59, 10) : r("TipoFormato") = Camp(linia, 1, 1)
                            r("TipoRegistro") = tipus : r("TipoFactura") = Camp(linia, 58, 1)
                            r("LineaApunte") = Camp(linia, 69, 1) : r("TipoImporte") = Camp(linia, 100, 1)
                            r("subTipoFactura") = Camp(linia, 115, 2)
                            If Camp(linia, 117, 14) <> "" Then r("BaseImponible") = Camp(linia, 117, 14)
                            r("PorcentajeIva") = Camp(linia, 131, 5) : r("CuotaIVA") = Camp(linia, 136, 14)
                            r("PorcentajeRecargo") = Camp(linia, 150, 5) : r("CuotaRecargo") = Camp(linia, 155, 14)
                            r("PorcentajeRetencion") = Camp(linia, 169, 5) : r("CuotaRetencion") = Camp(linia, 174, 14)
                            r("Imporeso") = Camp(linia, 188, 2) : r("OperacionSujetaIVA") = Camp(linia, 190, 1)
                            r("CodiMoneda") = Camp(linia, 197, 3) : r("TipusMoneda") = Camp(linia, 200, 1)
                            r("RegistroAnalitico") = Camp(linia, 201, 1) : r("Reserva") = Camp(linia, 202, 50)
                            r("ReservaB") = Camp(linia, 252, 1) : r("IndicadorGenerado") = Camp(linia, 254, 1)
                            r("siIVA") = If(l = 1, "1", "0")
                            If l = 1 AndAlso Camp(linia, 131, 5) <> "" Then r("IGIValor") = Camp(linia, 131, 5)
                            ds.LlibreMajor.Rows.Add(r)
                        Next
                End Select
            Next
            For Each empresa As KeyValuePair(Of Integer, DataSetA3ToXML) In empreses
                empresa.Value.WriteXml(Path.Combine(outDir, "G2Hermes" & empresa.Key & ".XML"))
            Next
            Return True
        Catch ex As Exception
            If missatges Then MsgBox(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>The field of the given 1-based position and length, without its padding.</summary>
    Private Shared Function Camp(ByVal linia As String, ByVal posicio As Integer, ByVal longitud As Integer) As String
        Return linia.Substring(posicio - 1, longitud).Trim
    End Function

    Private Shared Function Import(ByVal text As String) As Decimal
        If text = "" Then Return 0
        Return Decimal.Parse(text, NumberStyles.AllowLeadingSign Or NumberStyles.AllowDecimalPoint, CultureInfo.InvariantCulture)
    End Function

    ''' <summary>yyyyMMdd as dd/MM/yyyy, the date text of the ledger.</summary>
    Private Shared Function Data8(ByVal text As String) As String
        If text.Length <> 8 Then Return ""
        Return text.Substring(6, 2) & "/" & text.Substring(4, 2) & "/" & text.Substring(0, 4)
    End Function

    ''' <summary>Operation number of a document: the documents are numbered in order of appearance.</summary>
    Private Shared Function Operacio(ByVal operacions As Dictionary(Of String, Long), ByVal document As String) As Long
        If Not operacions.ContainsKey(document) Then operacions(document) = operacions.Count + 1
        Return operacions(document)
    End Function
End Class
