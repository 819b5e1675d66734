Option Strict Off
Option Explicit On

Imports System.Xml.Serialization

' The SEPA direct-debit message (ISO 20022 pain.008.001.02) that ExportSEPA fills and serializes.
' Amounts and sums are set as dot-decimal text, dates as dd/MM/yyyy text.

<XmlRoot("Document", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", IsNullable:=False), _
 XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
Public Class Document
    ''' <summary>
    ''' XmlSerializer builds the whole message from this one property. A Nothing value leaves the
    ''' Document element empty, because properties that are Nothing are not written.
    ''' </summary>
    Public Property CstmrDrctDbtInitn As CustomerDirectDebitInitiationV02
End Class

''' <summary>
''' The namespace on every XmlType must stay identical to the one on XmlRoot. Otherwise the
''' serializer writes the child elements in a different namespace from Document.
''' </summary>
<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
Public Class CustomerDirectDebitInitiationV02
    Public Property GrpHdr As GroupHeader39
    ''' <summary>
    ''' XmlElement on the array writes each item as its own PmtInf element directly under
    ''' CstmrDrctDbtInitn, with no wrapping element. Two items give two sibling PmtInf blocks, each
    ''' carrying its own transactions.
    ''' </summary>
    <XmlElement("PmtInf")> Public Property PmtInf As PaymentInstructionInformation4()
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
Public Class GroupHeader39
    Public Property MsgId As String
    Public Property CreDtTm As String
    Public Property NbOfTxs As String
    Public Property CtrlSum As String
    ''' <summary>
    ''' CtrlSumSpecified starts False, and XmlSerializer writes CtrlSum only while it is True, so
    ''' setting the sum text alone leaves the element out. The same Specified pairing governs
    ''' ChrgBr, SeqTp, DtOfSgntr and AmdmntInd below.
    ''' </summary>
    <XmlIgnore()> Public Property CtrlSumSpecified As Boolean
    Public Property InitgPty As PartyIdentification32
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
Public Class PartyIdentification32
    Public Property Nm As String
    Public Property PstlAdr As PostalAddress6
    Public Property Id As Party6Choice
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
Public Class Party6Choice
    ''' <summary>
    ''' The runtime type of Item picks the element name. An OrganisationIdentification4 is written
    ''' as OrgId and a PersonIdentification5 as PrvtId, and serialization fails for any other
    ''' non-null type.
    ''' </summary>
    <XmlElement("OrgId", GetType(OrganisationIdentification4)), _
     XmlElement("PrvtId", GetType(PersonIdentification5))> _
    Public Property Item As Object
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
Public Class OrganisationIdentification4
    <XmlElement("Othr")> Public Property Othr As GenericOrganisationIdentification1()
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
Public Class GenericOrganisationIdentification1
    Public Property Id As String
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
Public Class PersonIdentification5
    <XmlElement("Othr")> Public Property Othr As GenericPersonIdentification1()
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
Public Class GenericPersonIdentification1
    Public Property Id As String
    Public Property SchmeNm As PersonIdentificationSchemeName1Choice
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
Public Class PersonIdentificationSchemeName1Choice
    ''' <summary>
    ''' XmlChoiceIdentifier makes ItemElementName decide whether the string goes out as Cd or Prtry.
    ''' Because that enum defaults to its first member, Cd is written unless Prtry is set.
    ''' </summary>
    <XmlElement("Cd", GetType(String)), XmlElement("Prtry", GetType(String)), XmlChoiceIdentifier("ItemElementName")> _
    Public Property Item As String
    <XmlIgnore()> Public Property ItemElementName As ItemChoiceType1
End Class

''' <summary>
''' The members must keep the exact names Cd and Prtry, since XmlSerializer matches them to the
''' element names. IncludeInSchema False keeps this helper enum out of any generated schema.
''' </summary>
<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", IncludeInSchema:=False)> _
Public Enum ItemChoiceType1
    Cd
    Prtry
End Enum

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
Public Class PaymentInstructionInformation4
    Public Property PmtInfId As String
    ''' <summary>
    ''' There is no Specified flag and DD is the only member, so every PmtInf writes PmtMtd as DD.
    ''' </summary>
    Public Property PmtMtd As PaymentMethod2Code
    Public Property NbOfTxs As String
    Public Property CtrlSum As String
    <XmlIgnore()> Public Property CtrlSumSpecified As Boolean
    Public Property PmtTpInf As PaymentTypeInformation20
    ''' <summary>
    ''' DataType date writes only the day, in the yyyy-MM-dd form of xs:date, and drops any time
    ''' part. With no Specified flag it is always written, as 0001-01-01 if never assigned.
    ''' </summary>
    <XmlElement(DataType:="date")> Public Property ReqdColltnDt As Date
    Public Property Cdtr As PartyIdentification32
    Public Property CdtrAcct As CashAccount16
    Public Property CdtrAgt As BranchAndFinancialInstitutionIdentification4
    Public Property ChrgBr As ChargeBearerType1Code
    ''' <summary>
    ''' If this is set True without assigning ChrgBr, the enum default DEBT is written.
    ''' </summary>
    <XmlIgnore()> Public Property ChrgBrSpecified As Boolean
    Public Property CdtrSchmeId As PartyIdentification32
    <XmlElement("DrctDbtTxInf")> Public Property DrctDbtTxInf As DirectDebitTransactionInformation9()
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
Public Enum PaymentMethod2Code
    DD
End Enum

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
Public Class PaymentTypeInformation20
    Public Property SvcLvl As ServiceLevel8Choice
    Public Property LclInstrm As LocalInstrument2Choice
    ''' <summary>
    ''' Enum members serialize by their names, so renaming FRST, RCUR, FNAL or OOFF changes the text
    ''' in the XML.
    ''' </summary>
    Public Property SeqTp As SequenceType1Code
    <XmlIgnore()> Public Property SeqTpSpecified As Boolean
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
Public Class ServiceLevel8Choice
    <XmlElement("Cd", GetType(String)), XmlElement("Prtry", GetType(String)), XmlChoiceIdentifier("ItemElementName")> _
    Public Property Item As String
    <XmlIgnore()> Public Property ItemElementName As ItemChoiceType4
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", IncludeInSchema:=False)> _
Public Enum ItemChoiceType4
    Cd
    Prtry
End Enum

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
Public Class LocalInstrument2Choice
    <XmlElement("Cd", GetType(String)), XmlElement("Prtry", GetType(String)), XmlChoiceIdentifier("ItemElementName")> _
    Public Property Item As String
    <XmlIgnore()> Public Property ItemElementName As ItemChoiceType5
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", IncludeInSchema:=False)> _
Public Enum ItemChoiceType5
    Cd
    Prtry
End Enum

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
Public Enum SequenceType1Code
    FRST
    RCUR
    FNAL
    OOFF
End Enum

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
Public Enum ChargeBearerType1Code
    DEBT
    CRED
    SHAR
    SLEV
End Enum

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
Public Class CashAccount16
    Public Property Id As AccountIdentification4Choice
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
Public Class AccountIdentification4Choice
    ''' <summary>
    ''' The account text is always written as an IBAN element inside Id, because this choice type
    ''' offers no other element.
    ''' </summary>
    <XmlElement("IBAN")> Public Property Item As String
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
Public Class BranchAndFinancialInstitutionIdentification4
    Public Property FinInstnId As FinancialInstitutionIdentification7
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
Public Class FinancialInstitutionIdentification7
    Public Property BIC As String
    ''' <summary>
    ''' BIC and Othr are independent, and each is written only when not Nothing, so either or both
    ''' can appear.
    ''' </summary>
    Public Property Othr As GenericFinancialIdentification1
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
Public Class GenericFinancialIdentification1
    Public Property Id As String
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
Public Class DirectDebitTransactionInformation9
    Public Property PmtId As PaymentIdentification1
    Public Property InstdAmt As ActiveOrHistoricCurrencyAndAmount
    Public Property DrctDbtTx As DirectDebitTransaction6
    Public Property DbtrAgt As BranchAndFinancialInstitutionIdentification4
    Public Property Dbtr As PartyIdentification32
    Public Property DbtrAcct As CashAccount16
    Public Property RmtInf As RemittanceInformation5
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
Public Class PaymentIdentification1
    Public Property EndToEndId As String
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
Public Class ActiveOrHistoricCurrencyAndAmount
    ''' <summary>
    ''' Ccy becomes an attribute and Value the element text. An amount of 12.50 therefore appears as
    ''' the text of InstdAmt, with the currency code in its Ccy attribute.
    ''' </summary>
    <XmlAttribute()> Public Property Ccy As String
    <XmlText()> Public Property Value As String
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
Public Class DirectDebitTransaction6
    Public Property MndtRltdInf As MandateRelatedInformation6
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
Public Class MandateRelatedInformation6
    Public Property MndtId As String
    <XmlElement(DataType:="date")> Public Property DtOfSgntr As Date
    <XmlIgnore()> Public Property DtOfSgntrSpecified As Boolean
    ''' <summary>
    ''' AmdmntInd is written as true or false only while AmdmntIndSpecified is True. Leaving the
    ''' flag False omits it even when AmdmntInd is True.
    ''' </summary>
    Public Property AmdmntInd As Boolean
    <XmlIgnore()> Public Property AmdmntIndSpecified As Boolean
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
Public Class PostalAddress6
    Public Property Ctry As String
    ''' <summary>
    ''' Each string in the array becomes its own AdrLine element, and a Nothing array writes none.
    ''' </summary>
    <XmlElement("AdrLine")> Public Property AdrLine As String()
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
Public Class RemittanceInformation5
    ''' <summary>
    ''' As with AdrLine, each array entry becomes a separate Ustrd element.
    ''' </summary>
    <XmlElement("Ustrd")> Public Property Ustrd As String()
End Class
