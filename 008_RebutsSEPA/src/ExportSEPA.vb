' Builds a SEPA direct-debit initiation document from a query of due receipts and writes it out as
' an XML file. generaFitxer fills the Venciments table and stores the creditor dictionary, the
' debtor collection and the total in fields. It then calls generaSEPAxml and, only if that
' succeeds, REMgeneraXML. generaSEPAxml derives the creditor identifier, fills the group header,
' groups receipts by due date into payment blocks and adds one transaction per receipt, all on the
' shared mysepa object. The row count of ds decides how many debtor entries are read, so the
' debtor collection must hold at least that many 1-based items in the same order.
Imports MySql.Data.MySqlClient
Imports ClassesBd.RutinesUtilitaris
Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization


Public Class ExportSEPA

    ''' <summary>
    ''' Supplies the open MySQL connection that generaFitxer uses to run the receipts query.
    ''' </summary>
    Private con As ClassesBd.UtilitatsBD
    Private rutina As ClassesBd.RutinesUtilitaris
    '
    Private deutors As Collection = New Collection()
    ''' <summary>
    ''' Creditor data read by key: "iban", "nrt", "nom" and "bic"; a missing key makes the lookup
    ''' throw.
    ''' </summary>
    Private creedor As Dictionary(Of String, String) = New Dictionary(Of String, String)
    '
    Private sumImports As Decimal = 0
    '
    Private ds As Object = New DsGeneral()
    ''' <summary>
    ''' Built up in memory by generaSEPAxml and its helpers, then serialized by REMgeneraXML; it is
    ''' not reset between calls on the same instance.
    ''' </summary>
    Private mysepa As Document = New Document()
    '
    Private txtGen As String
    ''' <summary>
    ''' Receives a text when the creditor IBAN or NRT gives an empty part, but generation carries on
    ''' regardless.
    ''' </summary>
    Private msgErrorSEPA As String = ""

    ''' <summary>
    ''' The _DTE members add the "FSDD" prefix to the message id in ompleCapsalera; the CORE and B2B
    ''' variants are otherwise filled the same way.
    ''' </summary>
    Public Enum TIPUS_SEPA
        TS_1914_CORE = 0
        TS_1944_B2B
        TS_1914_CORE_DTE
        TS_1944_B2B_DTE
        TS_1914_COR1
        TS_1914_COR1_DTE
    End Enum

    ''' <summary>
    ''' txtConcepte becomes the remittance text of every transaction; if it is empty, each
    ''' transaction uses its own receipt id instead.
    ''' </summary>
    Sub New(ByVal connectar As ClassesBd.UtilitatsBD, ByVal txtConcepte As String)
        con = connectar
        rutina = New ClassesBd.RutinesUtilitaris(connectar)
        '
        txtGen = txtConcepte
    End Sub


    ''' <summary>
    ''' Returns True only when the query returns rows, the document is built and the file is
    ''' written. deut is read with 1-based indexes up to the row count, and totalImportOpers becomes
    ''' the header control sum without being checked against the rows.
    ''' </summary>
    Public Function generaFitxer(ByVal deut As Collection, ByVal cred As Dictionary(Of String, String), ByVal totalImportOpers As Decimal,
                                 ByVal querySQL As String, ByVal ruta As String, ByVal nomfitxer As String) As Boolean
        Dim genOK As Boolean = False
        Dim ad As MySqlDataAdapter
        '
        Try
            ad = New MySqlDataAdapter(querySQL, con.myCon)
            ' Sets a default of "" for Concepte so that rows added by the fill get an empty
            ' concept instead of a null.
            ds.Venciments.ConcepteColumn.DefaultValue = ""
            '
            If ad.Fill(ds, "Venciments") > 0 Then
                creedor = cred
                deutors = deut
                sumImports = totalImportOpers
                ' generaFitxer only produces the CORE variant.
                genOK = generaSEPAxml(TIPUS_SEPA.TS_1914_CORE)
            Else
                MsgBox("No es pot generar un fitxer per que no hi ha files a les taules.", MsgBoxStyle.OkOnly)
                genOK = False
            End If
            '
            If genOK Then genOK = REMgeneraXML(ruta, nomfitxer)
            '
        Catch ex As Exception
            ' Any exception, including one from the query or the fill, returns False without a
            ' message.
            genOK = False
        End Try
        '
        generaFitxer = genOK
        '
    End Function

    ''' <summary>
    ''' Groups receipts that share a due date into one payment block, so N distinct dates give N
    ''' PmtInf entries. Errors raised directly here are reported in a message box and give False;
    ''' the fill helpers catch their own errors and show their own messages.
    ''' </summary>
    Public Function generaSEPAxml(ByVal tipus As TIPUS_SEPA) As Boolean

        Dim genSEPAok As Boolean = False
        Dim rebut As Integer = 0

        Try
            '
            ' Creem l'objecte SEPA
            '
            Dim idCreditor As String = generaIdCreditor()
            ' The table row count, not the size of deutors, sets how many receipts are processed.
            Dim numRebuts As Integer = ds.Venciments.Rows.Count
            Dim Total As Decimal = sumImports
            ' The first debtor's idVen serves as the remittance id for the message id and for
            ' every payment block id.
            Dim idRemesa As Object = deutors.Item(1).Item("idVen").ToString()
            Dim dtVenc As Object = deutors.Item(1).Item("dataVenc").ToString()
            '
            ' Array amb les referències de mandat
            '
            Dim clients As New Collection
            '
            ' Ampliem l'estructura de classes amb noves classes
            '
            With mysepa
                .CstmrDrctDbtInitn = New CustomerDirectDebitInitiationV02
                With .CstmrDrctDbtInitn
                    ' idRemesa is a string but the parameter is Integer, so a non-numeric idVen
                    ' throws here and is caught below.
                    ompleCapsalera(mysepa, sumImports, idCreditor, tipus, idRemesa)
                    '
                    ' Preparem els grups de pagament en funció de la data de venciment 28/01/2014
                    '
                    Dim grups As New Collection
                    '
                    For rebut = 1 To ds.Venciments.Rows.Count
                        Dim dtV As String = deutors.Item(rebut).Item("dataVenc")
                        ' The key is the due date joined to a sequence tag with "*", so it can be
                        ' split back into both parts later; for example "2014-01-28*ooff".
                        Dim idgrup As String = dtV + "*" + "ooff"   ' Indica la data de venciment i si es un padro o es un devuelto
                        Dim nuevo As GrupRebuts
                        If Not grups.Contains(idgrup) Then
                            nuevo = New GrupRebuts()
                            nuevo.clau = idgrup
                            ' Keying the Collection by idgrup lets Contains find an existing
                            ' group, so receipts with the same date share one group in first-seen
                            ' order.
                            grups.Add(nuevo, idgrup)
                        Else
                            nuevo = grups.Item(idgrup)
                        End If
                        ' Stores the 1-based position of the receipt in deutors, not its id.
                        nuevo.rebuts.Add(rebut)
                    Next
                    '
                    Dim infPag As Integer = 0
                    Dim adeudo As Integer = 0
                    ' Sizes the payment array from the group count; the blocks are filled from
                    ' index 0 through infPag.
                    ReDim .PmtInf(grups.Count)
                    '
                    Dim dtGrup As String
                    Dim tipusGrup As String
                    Dim seqT As SequenceType1Code
                    For Each grup As GrupRebuts In grups
                        '
                        ' Extreiem la data del grup
                        '
                        dtGrup = grup.clau.Split("*")(0)
                        tipusGrup = grup.clau.Split("*")(1)
                        Select Case tipusGrup
                            Case "ooff"
                                seqT = SequenceType1Code.OOFF
                            Case "frst"
                                seqT = SequenceType1Code.FRST
                            Case "rcur"
                                seqT = SequenceType1Code.RCUR
                        End Select
                        '
                        Dim idConf As String = idRemesa & "_" & grup.clau.Replace("*", "_")
                        ' The group date becomes the requested collection date of the block.
                        ompleInfoPagament(mysepa, tipus, infPag, dtGrup, idConf, seqT, grup.rebuts, dtVenc, idCreditor)
                        ' Amb un bucle anem afegint els adeudos
                        ReDim .PmtInf(infPag).DrctDbtTxInf(grup.rebuts.Count)
                        '
                        For reb As Integer = 1 To grup.rebuts.Count
                            Dim ixD As Integer = grup.rebuts.Item(reb)
                            Dim numReb As String = deutors.Item(ixD).Item("idVen")
                            ' reb - 1 turns the 1-based position in the group into the 0-based
                            ' transaction slot.
                            ompleInfoAdeudoDirecto(mysepa, infPag, reb - 1, ixD, numReb, clients)
                        Next
                        ' Moves to the next PmtInf slot, so blocks follow the order in which
                        ' groups were created.
                        infPag = infPag + 1
                    Next grup
                End With
            End With
            '
            genSEPAok = True
            '
        Catch ex As Exception
            MsgBox("Error inesperat en generar SEPA xml: " + ex.Message, MsgBoxStyle.Critical)
            genSEPAok = False
        End Try
        '
        generaSEPAxml = genSEPAok

    End Function

    ''' <summary>
    ''' The comments below list the steps of the mod-97 check digit. The code removes separators
    ''' from the NRT, appends the country code and "00", replaces letters by 10..35, then computes
    ''' 98 minus the remainder. Example: NRT "A1" and IBAN "ES..." give "A1ES00", then "101142800";
    ''' 101142800 Mod 97 = 27 and 98 - 27 = 71, so the result is "ES71000A1".
    ''' </summary>
    Private Function generaIdCreditor() As String
        '
        ' Creditor Id
        '
        '    ccI( 2 posicions ) : codi del país de 2 caràcters
        '    dI( 2 posicions )  : Dígits de control del codi ccI ( Dígit1 i Dígit2 )  una vegada calculats
        '    nI(3 posicions)               :   Codi negoci opcional, si es necessari. Si no es utilitza es representa amb 000
        '    bI(free text 28 posicions)    :   Referent a nI i emprat pel creditor per funcionar com a referència general, com un NIF intern.
        '
        'Pas 0: Treure els caràcters no imprimibles per ExtractableCharacters
        '        ‘ ‘ / – ? : ( ) , . ‘ +
        '
        'Pas 1: Extreure els dos primers caràcters de bI
        '
        'Pas 2: Posar 00
        '
        'Pas 3: Moure els dos primers caràcters de bI al final
        '
        'Pas 4: Reemplaçar les lletres pels seus valor numèric corresponent :
        'A = 10, B = 11, C = 12, D = 13, E = 14, F = 15, G = 16, H = 17, I = 18, J = 19, K = 20, L = 21, M = 22, N = 23, O = 24, P = 25, Q = 26, R = 27, S = 28, T = 29, U = 30, V = 31, W = 32, X = 33, Y = 34, Z = 35
        '
        'Pas 5:    Mòdul 97
        '
        'Pas 6:    Calcular el dígit de control
        '        -   Agafar el resultat i restar-li 98
        '            (98 – n)encara que el resultat de les operacions en alguns llenguatges no ho facin en aquest mateix ordre
        '        -   Fer que el resultat tingui dues posicions emplenant amb “0” a l’esquerra si fos necessari
        '
        Dim myCodigoPais As String
        Dim myNRT As String
        Dim res As String
        Dim resDig As String
        '
        Dim arrRep() As String = {" ", "/", "-", "?", ":", "(", ")", ".", ",", "'", "+", Nothing}
        ' Maps each upper-case letter to its two-digit value, 10 to 35, for the numeric
        ' conversion.
        Dim arrLlet As New Hashtable
        '
        With arrLlet
            .Add("A", 10)
            .Add("B", 11)
            .Add("C", 12)
            .Add("D", 13)
            .Add("E", 14)
            .Add("F", 15)
            .Add("G", 16)
            .Add("H", 17)
            .Add("I", 18)
            .Add("J", 19)
            .Add("K", 20)
            .Add("L", 21)
            .Add("M", 22)
            .Add("N", 23)
            .Add("O", 24)
            .Add("P", 25)
            .Add("Q", 26)
            .Add("R", 27)
            .Add("S", 28)
            .Add("T", 29)
            .Add("U", 30)
            .Add("V", 31)
            .Add("W", 32)
            .Add("X", 33)
            .Add("Y", 34)
            .Add("Z", 35)
        End With
        '
        '    ccI( 2 posicions ) : codi del país de 2 caràcters
        '    dI( 2 posicions )  : Dígits de control del codi ccI ( Dígit1 i Dígit2 )  una vegada calculats
        '    nI(3 posicions)               :   Codi negoci opcional, si es necessari. Si no es utilitza es representa amb 000
        '    bI(free text 28 posicions)    :   Referent a nI i emprat pel creditor per funcionar com a referència general, com un NIF intern.
        '
        myCodigoPais = Left(creedor.Item("iban").ToUpper, 2)
        ' Only the message is set; the empty code still goes into the identifier.
        If myCodigoPais = "" Then
            msgErrorSEPA = "El client no té un codi de país vàlid"
        End If
        ' The business code is fixed at "000".
        resDig = "000"    ' No hi estem emprant actualment
        '
        myNRT = Trim(Left(creedor.Item("nrt"), 28))
        For ix As Integer = LBound(arrRep) To UBound(arrRep)
            myNRT = Replace(myNRT, arrRep(ix), "")
        Next
        If myNRT = "" Then
            msgErrorSEPA = "El client no conté un NRT vàlid"
        End If
        ' Finem el primer pas, passem a calcular els dígits de control.
        Dim clau As String
        ' The country code and "00" go after the NRT, which is the same as moving the first four
        ' characters of "ES00" plus the NRT to the end.
        clau = myNRT + myCodigoPais + "00"
        res = ""
        For ix As Integer = 1 To Len(clau)
            ' Letters are upper-cased first so lowercase NRT characters also map to 10..35. Any
            ' other character is copied as it is, and if it is not a digit, CDec throws and
            ' generaSEPAxml reports the error.
            Dim lletra As String = UCase(Mid(clau, ix, 1))
            If arrLlet.ContainsKey(lletra) Then
                res = res & arrLlet(lletra)
            Else
                res = res & lletra
            End If
        Next
        ' Decimal keeps every digit of a long numeric string, for which Long could overflow.
        Dim np As Decimal = CDec(res)
        ' Mod binds tighter than subtraction, so this is 98 - (np Mod 97), always between 2 and
        ' 98.
        Dim sortida As Long = 98 - np Mod 97
        ' Pads to two digits, so a remainder of 96 gives "02".
        Dim digC As String = Format(sortida, "00")
        '
        ' Concatenació final
        '
        generaIdCreditor = myCodigoPais & digC & resDig & myNRT
        '
    End Function

    ''' <summary>
    ''' Fills the group header from the stored ds rows and creditor data. Its errors are shown in a
    ''' message box and not passed on, so generaSEPAxml still reports success.
    ''' </summary>
    Private Sub ompleCapsalera(ByRef sepaDoc As Document, ByVal total As Decimal, ByVal idCreditor As String, ByVal tipus As TIPUS_SEPA, ByVal idRemesa As Integer)
        Try
            With sepaDoc.CstmrDrctDbtInitn
                .GrpHdr = New GroupHeader39()
                With .GrpHdr
                    .MsgId = ""
                    If tipus = TIPUS_SEPA.TS_1914_CORE_DTE Or tipus = TIPUS_SEPA.TS_1944_B2B_DTE Or tipus = TIPUS_SEPA.TS_1914_COR1_DTE Then
                        .MsgId = "FSDD"
                    End If
                    ' Example: remittance 345 gives "REM345", or "FSDDREM345" for a _DTE type.
                    .MsgId = .MsgId & "REM" & CStr(idRemesa)
                    ' 
                    .CreDtTm = Format(Now, "yyyy-MM-ddTHH:mm:ss")
                    ' The header counts every table row, so it should equal the sum of the NbOfTxs
                    ' values of all blocks.
                    .NbOfTxs = ds.Venciments.Rows.Count
                    ' The custom format has no grouping, so the only culture-specific character is
                    ' the decimal separator; the replace turns "1234,50" into "1234.50".
                    Dim csum As String = total.ToString("####0.00") '   El format 0.00 es injecta de manera incorrecte
                    .CtrlSum = csum.Replace(",", ".")
                    .CtrlSumSpecified = True
                    .InitgPty = New PartyIdentification32
                    With .InitgPty
                        .Nm = creedor.Item("nom")
                        .Id = New Party6Choice
                        Dim idOrg = New OrganisationIdentification4
                        With idOrg
                            'Aquest ve del maestro de clientes , el codigo identificativo(idcreditor)
                            ReDim .Othr(1)
                            .Othr(0) = New GenericOrganisationIdentification1
                            .Othr(0).Id = idCreditor
                        End With
                        .Id.Item = idOrg
                    End With
                End With
            End With
        Catch ex As Exception
            MsgBox("Error emplenant la informació de la capçalera del fitxer SEPA: " + ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Fills one payment block at index numInfPag. Its count and control sum come from the receipts
    ''' listed in rebuts, which are 1-based positions in deutors. A failure is shown in a message
    ''' box and leaves the block partly filled.
    ''' </summary>
    Private Sub ompleInfoPagament(ByRef sepaDoc As Document, ByVal tipus As TIPUS_SEPA, ByVal numInfPag As Integer, _
    ByVal dataVencInt As String, ByVal infPagID As String, ByVal seqType As SequenceType1Code, ByRef rebuts As Collection, ByVal dataVenciment As String, ByVal idCreditor As String)
        '
        Try
            With sepaDoc.CstmrDrctDbtInitn
                .PmtInf(numInfPag) = New PaymentInstructionInformation4()
                With .PmtInf(numInfPag)
                    .PmtInfId = infPagID
                    .PmtMtd = PaymentMethod2Code.DD   ' Direct Debit
                    .NbOfTxs = rebuts.Count
                    Dim sumGrup As Decimal = 0
                    For Each ixD As Integer In rebuts
                        ' The "import" values are summed as Decimal, so the group total carries no
                        ' floating-point rounding.
                        sumGrup += deutors.Item(ixD).Item("import")
                    Next
                    Dim csum As String = sumGrup.ToString("####0.00") '   El format 0.00 es injecta de manera incorrecte
                    .CtrlSum = csum.Replace(",", ".")
                    .CtrlSumSpecified = True
                    '
                    ' Informació sobre el tipus de pagament
                    '
                    .PmtTpInf = New PaymentTypeInformation20
                    With .PmtTpInf
                        .SvcLvl = New ServiceLevel8Choice
                        With .SvcLvl
                            .ItemElementName = ItemChoiceType4.Cd
                            .Item = "SEPA"
                        End With
                        .LclInstrm = New LocalInstrument2Choice
                        With .LclInstrm
                            .ItemElementName = ItemChoiceType5.Cd
                            ' The local instrument is "CORE" whatever tipus says.
                            .Item = "CORE"
                        End With
                        .SeqTp = seqType
                        .SeqTpSpecified = True
                    End With
                    '

                    .ReqdColltnDt = dataVencInt
                    '
                    ' Creditor
                    '
                    .Cdtr = New PartyIdentification32()
                    .Cdtr.Nm = creedor.Item("nom")
                    .CdtrAcct = New CashAccount16
                    With .CdtrAcct
                        .Id = New AccountIdentification4Choice
                        ' The creditor account, agent and name are the same in every block.
                        .Id.Item = creedor.Item("iban")
                    End With
                    ' CreditorAgent
                    .CdtrAgt = New BranchAndFinancialInstitutionIdentification4
                    With .CdtrAgt
                        .FinInstnId = New FinancialInstitutionIdentification7
                        .FinInstnId.BIC = creedor.Item("bic").ToUpper
                    End With
                    ' tema del client que paga les despeses de la transacció
                    .ChrgBr = ChargeBearerType1Code.SLEV
                    .ChrgBrSpecified = True
                    '
                    ' CreditorScheme
                    '
                    .CdtrSchmeId = New PartyIdentification32
                    With .CdtrSchmeId
                        .Id = New Party6Choice
                        Dim idprsIdn As PersonIdentification5
                        idprsIdn = New PersonIdentification5()
                        With idprsIdn
                            ReDim .Othr(1)
                            .Othr(0) = New GenericPersonIdentification1
                            With .Othr(0)
                                .Id = idCreditor
                                .SchmeNm = New PersonIdentificationSchemeName1Choice
                                With .SchmeNm
                                    .ItemElementName = ItemChoiceType1.Prtry
                                    .Item = "SEPA"
                                End With
                            End With
                        End With
                        .Id.Item = idprsIdn
                    End With

                End With
            End With
        Catch ex As Exception
            MsgBox("Error emplenant la informació de pagament del fitxer SEPA: " + ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Fills transaction numDD of block numInfPag from the debtor at position idx. The mandate
    ''' reference is taken from clientsRefMandat by debtor name when present; otherwise it is the
    ''' receipt id.
    ''' </summary>
    Private Sub ompleInfoAdeudoDirecto(ByRef sepaDoc As Document, ByVal numInfPag As Integer, ByVal numDD As Integer, _
    ByVal idx As Integer, ByVal numReb As String, ByRef clientsRefMandat As Collection)

        Dim refMandat As String = numReb
        If clientsRefMandat.Contains(deutors.Item(idx).Item("nom")) Then
            refMandat = clientsRefMandat.Item(deutors.Item(idx).Item("nom"))
        End If
        '
        Dim orgCli As OrganisationIdentification4
        Dim tmp As Decimal
        Dim numChar As String
        '
        Try
            With sepaDoc.CstmrDrctDbtInitn.PmtInf(numInfPag)
                '
                ' DirectDebitTransactionInformation
                '
                .DrctDbtTxInf(numDD) = New DirectDebitTransactionInformation9()
                With .DrctDbtTxInf(numDD)
                    .PmtId = New PaymentIdentification1()
                    ' The receipt id is the end-to-end reference, and by default also the mandate
                    ' id and remittance text.
                    .PmtId.EndToEndId = numReb
                    .InstdAmt = New ActiveOrHistoricCurrencyAndAmount()
                    With .InstdAmt
                        .Ccy = "EUR"
                        tmp = deutors.Item(idx).Item("import")
                        ' Same culture-neutral conversion as the control sums: 12.5 gives "12,50"
                        ' or "12.50" and ends up as "12.50".
                        numChar = tmp.ToString("###0.00") '   El format 0.00 es injecta de manera incorrecte
                        .Value = numChar.Replace(",", ".")
                    End With
                    .DrctDbtTx = New DirectDebitTransaction6
                    .DrctDbtTx.MndtRltdInf = New MandateRelatedInformation6
                    With .DrctDbtTx.MndtRltdInf
                        .MndtId = refMandat
                        ' The due date is used as the mandate signature date.
                        .DtOfSgntr = deutors.Item(idx).Item("dataVenc")
                        .DtOfSgntrSpecified = True
                        .AmdmntInd = False
                        .AmdmntIndSpecified = True
                    End With
                    .DbtrAgt = New BranchAndFinancialInstitutionIdentification4
                    With .DbtrAgt
                        .FinInstnId = New FinancialInstitutionIdentification7
                        With .FinInstnId

                            .Othr = New GenericFinancialIdentification1
                            ' Both Othr "NOTPROVIDED" and the debtor BIC are set on the agent.
                            .Othr.Id = "NOTPROVIDED"
                            .BIC = deutors.Item(idx).Item("bic")
                        End With
                    End With
                    '
                    ' Informació del deutor
                    '
                    .Dbtr = New PartyIdentification32
                    With .Dbtr
                        ' Name and address are cut to 70 characters.
                        .Nm = Left(deutors.Item(idx).Item("nom"), 70)
                        .PstlAdr = New PostalAddress6
                        With .PstlAdr
                            ' The debtor country is taken from the first two letters of the debtor
                            ' IBAN.
                            .Ctry = Left(deutors.Item(idx).Item("iban").toUpper, 2)
                            ReDim .AdrLine(0)
                            Dim carrer As Object
                            carrer = deutors.Item(idx).Item("poblacio") + " " + deutors.Item(idx).Item("adres")
                            ' With an empty town and address, only a single space is left after
                            ' the join, so the trimmed length is zero.
                            If Trim(CStr(carrer)).Length < 1 Then
                                ' The fallback address is chosen from the IBAN country: "ES" gives
                                ' "Espanya" and any other prefix gives "Andorra".
                                If Left(deutors.Item(idx).Item("iban").ToUpper, 2) = "ES" Then
                                    .AdrLine(0) = "Espanya"
                                Else
                                    .AdrLine(0) = "Andorra"
                                End If
                            Else
                                .AdrLine(0) = Left(carrer, 70)
                            End If
                        End With
                        .Id = New Party6Choice
                        orgCli = New OrganisationIdentification4()
                        With orgCli
                            ReDim .Othr(1)
                            .Othr(0) = New GenericOrganisationIdentification1
                            .Othr(0).Id = deutors.Item(idx).Item("nrt")
                        End With
                        .Id.Item = orgCli
                    End With
                    '
                    .DbtrAcct = New CashAccount16
                    With .DbtrAcct
                        .Id = New AccountIdentification4Choice
                        .Id.Item = deutors.Item(idx).Item("iban")
                    End With
                    '
                    '
                    .RmtInf = New RemittanceInformation5()
                    With .RmtInf
                        Dim nLinies As Integer = 1
                        ReDim .Ustrd(nLinies)
                        If txtGen <> "" Then
                            .Ustrd(0) = txtGen
                        Else
                            .Ustrd(0) = numReb
                        End If
                    End With
                End With           'With PmtInf(numInfPag).DrctDbtTxInf(numDD)
            End With
            '
        Catch ex As Exception
            MsgBox("Error emplenant la informació de pagament del fitxer SEPA: " + ex.Message, MsgBoxStyle.Critical)
        End Try
        '
    End Sub

    ''' <summary>
    ''' Serializes mysepa to ruta\REM_nomfitxer. FileMode.Create replaces an existing file, and the
    ''' encoding writes UTF-8 without a byte-order mark.
    ''' </summary>
    Private Function REMgeneraXML(ByVal ruta As String, ByVal nomfitxer As String) As Boolean
        ' Create/Open a file.
        Dim fs As System.IO.FileStream = Nothing
        Dim myMensaje As String = ""
        Dim nomComplet As String = ruta & "\REM_" & nomfitxer
        Dim generaXML As Boolean = False
        '
        Try
            ' Example: ruta "C:\out" and nomfitxer "r.xml" give "C:\out\REM_r.xml".
            fs = New FileStream(nomComplet, FileMode.Create)
            ' Confeccionem el fitxer XML
            Dim xmlSerRem As XmlSerializer = New XmlSerializer(mysepa.GetType)
            '
            Dim sw = New StreamWriter(fs, New System.Text.UTF8Encoding(False))
            xmlSerRem.Serialize(sw, mysepa)
            generaXML = True
            '
        Catch e As Exception
            myMensaje = "Error en generar fitxer XML: " & e.Message
            MsgBox(myMensaje, MsgBoxStyle.Critical)
        Finally
            ' The stream is closed both after success and after a failure, so the file handle is
            ' released in either case.
            If fs IsNot Nothing Then fs.Close()
        End Try
        REMgeneraXML = generaXML
    End Function

End Class
