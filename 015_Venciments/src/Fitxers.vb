Option Strict Off
Option Explicit On

Imports System.Xml.Serialization

' The SEPA credit-transfer message (ISO 20022 pain.001.001.03) that ImpFormatBancs.generaSEPAtransfe
' fills and serializes. Fitxers.Designer.vb holds three more classes of the same message.

<XmlRoot("Document", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", IsNullable:=False), _
 XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
Public Class Document
    ''' <summary>
    ''' The root object. Serializing it yields a Document element in the pain.001.001.03 namespace
    ''' wrapping CstmrCdtTrfInitn.
    ''' </summary>
    Public Property CstmrCdtTrfInitn As CustomerCreditTransferInitiationV03
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
Public Class CustomerCreditTransferInitiationV03
    Public Property GrpHdr As GroupHeaderSCT
    ''' <summary>
    ''' Arrays marked XmlElement are written as repeated PmtInf elements with no wrapper, one for
    ''' each payment block.
    ''' </summary>
    <XmlElement("PmtInf")> Public Property PmtInf As PaymentInstructionInformationSCT()
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
Public Class GroupHeaderSCT
    Public Property MsgId As String
    Public Property CreDtTm As String
    ''' <summary>
    ''' Message counts are strings here, so the caller fills in the number of transactions as text.
    ''' </summary>
    Public Property NbOfTxs As String
    Public Property CtrlSum As Decimal
    ''' <summary>
    ''' XmlSerializer writes CtrlSum only when this flag is True, so it must be set whenever a
    ''' control sum is wanted.
    ''' </summary>
    <XmlIgnore()> Public Property CtrlSumSpecified As Boolean
    Public Property InitgPty As PartyIdentificationSEPA1
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
Public Class PartyIdentificationSEPA1
    Public Property Nm As String
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
Public Class PaymentInstructionInformationSCT
    Public Property PmtInfId As String
    ''' <summary>
    ''' Defaults to the transfer method, so callers need not set it.
    ''' </summary>
    Public Property PmtMtd As String = "TRF"
    Public Property NbOfTxs As String
    Public Property CtrlSum As Decimal
    <XmlIgnore()> Public Property CtrlSumSpecified As Boolean
    Public Property PmtTpInf As PaymentTypeInformationSCT1
    ''' <summary>
    ''' The date data type makes the serializer write only the day, as yyyy-MM-dd, and drop any time
    ''' part.
    ''' </summary>
    <XmlElement(DataType:="date")> Public Property ReqdExctnDt As Date
    Public Property Dbtr As PartyIdentificationSEPA2
    Public Property DbtrAcct As CashAccountSEPA1
    Public Property DbtrAgt As BranchAndFinancialInstitutionIdentificationSEPA1
    Public Property ChrgBr As ChargeBearerTypeSEPACode
    ''' <summary>
    ''' Without setting this flag, ChrgBr is left out of the XML even though SLEV is its only value.
    ''' </summary>
    <XmlIgnore()> Public Property ChrgBrSpecified As Boolean
    <XmlElement("CdtTrfTxInf")> Public Property CdtTrfTxInf As CreditTransferTransactionInformationSCT()
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
Public Class PaymentTypeInformationSCT1
    Public Property SvcLvl As ServiceLevelSEPA
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
Public Class ServiceLevelSEPA
    Public Property Cd As ServiceLevelSEPACode
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
Public Enum ServiceLevelSEPACode
    ''' <summary>
    ''' Single-member enums are written as their member name, so Cd always serializes as SEPA.
    ''' </summary>
    SEPA
End Enum

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
Public Enum ChargeBearerTypeSEPACode
    SLEV
End Enum

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
Public Class PartyIdentificationSEPA2
    Public Property Nm As String
    Public Property PstlAdr As PostalAddressSEPA
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
Public Class PostalAddressSEPA
    Public Property Ctry As String
    ''' <summary>
    ''' Each array entry becomes its own AdrLine element.
    ''' </summary>
    <XmlElement("AdrLine")> Public Property AdrLine As String()
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
Public Class CashAccountSEPA1
    Public Property Id As AccountIdentificationSEPA
End Class

''' <summary>
''' Same shape as CashAccountSEPA1; it is the type of the creditor's account in each transaction,
''' while the first is used for the debtor's.
''' </summary>
<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
Public Class CashAccountSEPA2
    Public Property Id As AccountIdentificationSEPA
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
Public Class AccountIdentificationSEPA
    Public Property IBAN As String
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
Public Class BranchAndFinancialInstitutionIdentificationSEPA1
    Public Property FinInstnId As FinancialInstitutionIdentificationSEPA1
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
Public Class FinancialInstitutionIdentificationSEPA1
    Public Property BIC As String
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
Public Class CreditTransferTransactionInformationSCT
    Public Property PmtId As PaymentIdentificationSEPA
    Public Property Amt As AmountTypeSEPA
    Public Property UltmtDbtr As PartyIdentificationSEPA1
    Public Property CdtrAgt As BranchAndFinancialInstitutionIdentificationSEPA1
    Public Property Cdtr As PartyIdentificationSEPA2
    Public Property CdtrAcct As CashAccountSEPA2
    Public Property RmtInf As RemittanceInformationSEPA1Choice
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
Public Class PaymentIdentificationSEPA
    Public Property EndToEndId As String
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
Public Class AmountTypeSEPA
    Public Property InstdAmt As ActiveOrHistoricCurrencyAndAmountSEPA
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
Public Class ActiveOrHistoricCurrencyAndAmountSEPA
    ''' <summary>
    ''' The currency is an attribute and defaults to EUR.
    ''' </summary>
    <XmlAttribute()> Public Property Ccy As String = "EUR"
    ''' <summary>
    ''' The amount is written as the element's text with a point as decimal separator, for example
    ''' &lt;InstdAmt Ccy="EUR"&gt;12.5&lt;/InstdAmt&gt;.
    ''' </summary>
    <XmlText()> Public Property Value As Decimal
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
Public Class RemittanceInformationSEPA1Choice
    ''' <summary>
    ''' The property name is Item, but it is written as an Ustrd element holding the free-text
    ''' remittance.
    ''' </summary>
    <XmlElement("Ustrd")> Public Property Item As String
End Class

<XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
Public Class PersonIdentificationSchemeName1Choice
    ''' <summary>
    ''' Written as a Prtry element under the XML type name PersonIdentificationSchemeName1Choice.
    ''' </summary>
    <XmlElement("Prtry")> Public Property Item As String
End Class
