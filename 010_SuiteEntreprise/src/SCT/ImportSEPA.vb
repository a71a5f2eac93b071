' Defines XmlSerializer classes for elements of the ISO 20022 pain.001.001.02 credit-transfer
' schema. PaymentInstructionInformation1 carries debtor-side data and an array of
' CreditTransferTransactionInformation1, and each of those holds one transaction's amount,
' parties, agents and remittance data; GroupHeader1 carries message-level identity and totals. An
' optional value-type element is paired with a Boolean XxxSpecified field: the serializer checks
' that field before writing the element, and sets it when the element is read. In a choice type,
' one Item holds the chosen alternative, and where several alternatives share a .NET type, an
' ItemElementName enum names the element actually used.
Imports System.Xml.Serialization

Namespace SCT

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class GroupHeader1
    
    Public MsgId As String
    
    Public CreDtTm As String
    
    ''' <summary>
    ''' Because of XmlElement, each string becomes its own repeated Authstn element directly under
    ''' the header, with no wrapping element. Nothing or an empty array writes none.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Authstn")>  _
    Public Authstn() As String
    
    ''' <summary>
    ''' BtchBookg is written only when BtchBookgSpecified is True, so leaving the flag False omits
    ''' the element even if the value is True.
    ''' </summary>
    Public BtchBookg As Boolean
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public BtchBookgSpecified As Boolean
    
    Public NbOfTxs As String
    
    ''' <summary>
    ''' The same rule applies here: a total such as 150.00 is dropped from the output unless
    ''' CtrlSumSpecified is also set to True.
    ''' </summary>
    Public CtrlSum As Decimal
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public CtrlSumSpecified As Boolean
    
    ''' <summary>
    ''' Grpg has no Specified companion, so it is always written, using the enum's default member
    ''' when never assigned.
    ''' </summary>
    Public Grpg As Grouping1Code
    
    Public InitgPty As PartyIdentification8
    
    Public FwdgAgt As BranchAndFinancialInstitutionIdentification3
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class PostalAddress1
    
    Public AdrTp As AddressType2Code
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public AdrTpSpecified As Boolean
    
    ''' <summary>
    ''' The address lines are written as repeated AdrLine siblings rather than inside a wrapper
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("AdrLine")>  _
    Public AdrLine() As String
    
    Public StrtNm As String
    
    Public BldgNb As String
    
    Public PstCd As String
    
    Public TwnNm As String
    
    Public CtrySubDvsn As String
    
    Public Ctry As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class ReferredDocumentAmount1Choice
    
    ''' <summary>
    ''' All five alternatives map to CurrencyAndAmount, so the serializer cannot infer the element
    ''' name from the object's type and uses ItemElementName instead. For example, to emit TaxAmt,
    ''' assign the amount to Item and set ItemElementName to the ItemChoiceType5 member for TaxAmt.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("DscntApldAmt", GetType(CurrencyAndAmount)),  _
     System.Xml.Serialization.XmlElementAttribute("DuePyblAmt", GetType(CurrencyAndAmount)),  _
     System.Xml.Serialization.XmlElementAttribute("TaxAmt", GetType(CurrencyAndAmount)),  _
     System.Xml.Serialization.XmlElementAttribute("CdtNoteAmt", GetType(CurrencyAndAmount)),  _
     System.Xml.Serialization.XmlElementAttribute("RmtdAmt", GetType(CurrencyAndAmount)),  _
     System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemElementName")>  _
    Public Item As CurrencyAndAmount
    
    ''' <summary>
    ''' XmlIgnore keeps the selector out of the XML itself. On read, it is filled from the element
    ''' name that was found.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public ItemElementName As ItemChoiceType5
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class StructuredRemittanceInformation6
    
    Public RfrdDocInf As ReferredDocumentInformation1
    
    ''' <summary>
    ''' The value is written as a date only, and only when RfrdDocRltdDtSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
    Public RfrdDocRltdDt As Date
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public RfrdDocRltdDtSpecified As Boolean
    
    ''' <summary>
    ''' Each array entry is written as its own RfrdDocAmt element, and each entry makes its own
    ''' choice of amount kind.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("RfrdDocAmt")>  _
    Public RfrdDocAmt() As ReferredDocumentAmount1Choice
    
    Public CdtrRefInf As CreditorReferenceInformation1
    
    Public Invcr As PartyIdentification8
    
    Public Invcee As PartyIdentification8
    
    Public AddtlRmtInf As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class TaxInformation2
    
    Public CdtrTaxId As String
    
    Public CdtrTaxTp As String
    
    Public DbtrTaxId As String
    
    Public TaxRefNb As String
    
    Public TtlTaxblBaseAmt As CurrencyAndAmount
    
    Public TtlTaxAmt As CurrencyAndAmount
    
    ''' <summary>
    ''' TaxDt follows the same date-only, Specified-gated rule.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
    Public TaxDt As Date
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public TaxDtSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute("TaxTpInf")>  _
    Public TaxTpInf() As TaxDetails
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class Purpose1Choice
    
    ''' <summary>
    ''' Cd and Prtry are both strings, so ItemElementName, not the value, decides which element name
    ''' is written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Prtry", GetType(String)),  _
     System.Xml.Serialization.XmlElementAttribute("Cd", GetType(String)),  _
     System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemElementName")>  _
    Public Item As String
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public ItemElementName As ItemChoiceType4
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class Cheque5
    
    Public ChqTp As ChequeType2Code
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public ChqTpSpecified As Boolean
    
    Public ChqNb As String
    
    Public ChqFr As NameAndAddress3
    
    Public DlvryMtd As ChequeDeliveryMethod1Choice
    
    Public DlvrTo As NameAndAddress3
    
    Public InstrPrty As Priority2Code
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public InstrPrtySpecified As Boolean
    
    ''' <summary>
    ''' The maturity date is omitted unless ChqMtrtyDtSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
    Public ChqMtrtyDt As Date
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public ChqMtrtyDtSpecified As Boolean
    
    Public FrmsCd As String
    
    Public MemoFld As String
    
    Public RgnlClrZone As String
    
    Public PrtLctn As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class CreditTransferTransactionInformation1
    
    Public PmtId As PaymentIdentification1
    
    Public PmtTpInf As PaymentTypeInformation1
    
    Public Amt As AmountType2Choice
    
    Public XchgRateInf As ExchangeRateInformation1
    
    ''' <summary>
    ''' ChrgBr is optional and is gated by ChrgBrSpecified.
    ''' </summary>
    Public ChrgBr As ChargeBearerType1Code
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public ChrgBrSpecified As Boolean
    
    Public ChqInstr As Cheque5
    
    Public UltmtDbtr As PartyIdentification8
    
    Public IntrmyAgt1 As BranchAndFinancialInstitutionIdentification3
    
    Public IntrmyAgt1Acct As CashAccount7
    
    Public IntrmyAgt2 As BranchAndFinancialInstitutionIdentification3
    
    Public IntrmyAgt2Acct As CashAccount7
    
    Public IntrmyAgt3 As BranchAndFinancialInstitutionIdentification3
    
    Public IntrmyAgt3Acct As CashAccount7
    
    Public CdtrAgt As BranchAndFinancialInstitutionIdentification3
    
    Public CdtrAgtAcct As CashAccount7
    
    Public Cdtr As PartyIdentification8
    
    Public CdtrAcct As CashAccount7
    
    Public UltmtCdtr As PartyIdentification8
    
    ''' <summary>
    ''' Each instruction is written as a repeated InstrForCdtrAgt sibling.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("InstrForCdtrAgt")>  _
    Public InstrForCdtrAgt() As InstructionForCreditorAgent1
    
    Public InstrForDbtrAgt As String
    
    Public Purp As Purpose1Choice
    
    <System.Xml.Serialization.XmlElementAttribute("RgltryRptg")>  _
    Public RgltryRptg() As RegulatoryReporting2
    
    Public Tax As TaxInformation2
    
    <System.Xml.Serialization.XmlElementAttribute("RltdRmtInf")>  _
    Public RltdRmtInf() As RemittanceLocation1
    
    Public RmtInf As RemittanceInformation1
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class PaymentTypeInformation1
    
    Public InstrPrty As Priority2Code
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public InstrPrtySpecified As Boolean
    
    ''' <summary>
    ''' The two alternatives have different types, so the runtime type of Item picks the element
    ''' name and no selector field is needed. Assigning an object of any other type makes
    ''' serialization fail.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("SvcLvl", GetType(ServiceLevel2Choice)),  _
     System.Xml.Serialization.XmlElementAttribute("ClrChanl", GetType(ClearingChannel2Code))>  _
    Public Item As Object
    
    Public LclInstrm As LocalInstrument1Choice
    
    Public CtgyPurp As PaymentCategoryPurpose1Code
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public CtgyPurpSpecified As Boolean
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class LocalInstrument1Choice
    
    <System.Xml.Serialization.XmlElementAttribute("Prtry", GetType(String)),  _
     System.Xml.Serialization.XmlElementAttribute("Cd", GetType(String)),  _
     System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemElementName")>  _
    Public Item As String
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public ItemElementName As ItemChoiceType2
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class FinancialInstitutionIdentification5Choice
    
    ''' <summary>
    ''' Each alternative has a distinct type, so Item's runtime type selects the element. For
    ''' example, a String is written as BIC and a NameAndAddress7 as NmAndAdr.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ClrSysMmbId", GetType(ClearingSystemMemberIdentification3Choice)),  _
     System.Xml.Serialization.XmlElementAttribute("BIC", GetType(String)),  _
     System.Xml.Serialization.XmlElementAttribute("NmAndAdr", GetType(NameAndAddress7)),  _
     System.Xml.Serialization.XmlElementAttribute("CmbndId", GetType(FinancialInstitutionIdentification3)),  _
     System.Xml.Serialization.XmlElementAttribute("PrtryId", GetType(GenericIdentification3))>  _
    Public Item As Object
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class ClearingSystemMemberIdentification3Choice
    
    ''' <summary>
    ''' Prtry and Id are both strings, so ItemElementName must be set to choose between them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Prtry", GetType(String)),  _
     System.Xml.Serialization.XmlElementAttribute("Id", GetType(String)),  _
     System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemElementName")>  _
    Public Item As String
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public ItemElementName As ItemChoiceType1
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class AccountIdentification3Choice
    
    ''' <summary>
    ''' BBAN, UPIC and IBAN are all strings, so ItemElementName alone decides the element name. An
    ''' IBAN string paired with the BBAN selector member would be written as BBAN. Only PrtryAcct
    ''' has its own type.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("BBAN", GetType(String)),  _
     System.Xml.Serialization.XmlElementAttribute("PrtryAcct", GetType(SimpleIdentificationInformation2)),  _
     System.Xml.Serialization.XmlElementAttribute("UPIC", GetType(String)),  _
     System.Xml.Serialization.XmlElementAttribute("IBAN", GetType(String)),  _
     System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemElementName")>  _
    Public Item As Object
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public ItemElementName As ItemChoiceType3
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class PaymentInstructionInformation1
    
    Public PmtInfId As String
    
    Public PmtMtd As PaymentMethod3Code
    
    Public PmtTpInf As PaymentTypeInformation1
    
    ''' <summary>
    ''' ReqdExctnDt has no Specified companion, so it is always written. An unassigned value appears
    ''' as 0001-01-01.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
    Public ReqdExctnDt As Date
    
    ''' <summary>
    ''' PoolgAdjstmntDt is written only when PoolgAdjstmntDtSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
    Public PoolgAdjstmntDt As Date
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public PoolgAdjstmntDtSpecified As Boolean
    
    Public Dbtr As PartyIdentification8
    
    Public DbtrAcct As CashAccount7
    
    Public DbtrAgt As BranchAndFinancialInstitutionIdentification3
    
    Public DbtrAgtAcct As CashAccount7
    
    Public UltmtDbtr As PartyIdentification8
    
    Public ChrgBr As ChargeBearerType1Code
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public ChrgBrSpecified As Boolean
    
    Public ChrgsAcct As CashAccount7
    
    Public ChrgsAcctAgt As BranchAndFinancialInstitutionIdentification3
    
    ''' <summary>
    ''' The transactions are written as repeated CdtTrfTxInf elements directly under the
    ''' instruction.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("CdtTrfTxInf")>  _
    Public CdtTrfTxInf() As CreditTransferTransactionInformation1
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
Public Class PersonIdentification3
    
    ''' <summary>
    ''' Eight of the ten alternatives are strings, so ItemElementName is what distinguishes, for
    ''' example, PsptNb from TaxIdNb. OthrId and DtAndPlcOfBirth carry their own types.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("IdntyCardNb", GetType(String)),  _
     System.Xml.Serialization.XmlElementAttribute("PsptNb", GetType(String)),  _
     System.Xml.Serialization.XmlElementAttribute("DrvrsLicNb", GetType(String)),  _
     System.Xml.Serialization.XmlElementAttribute("AlnRegnNb", GetType(String)),  _
     System.Xml.Serialization.XmlElementAttribute("SclSctyNb", GetType(String)),  _
     System.Xml.Serialization.XmlElementAttribute("OthrId", GetType(GenericIdentification4)),  _
     System.Xml.Serialization.XmlElementAttribute("MplyrIdNb", GetType(String)),  _
     System.Xml.Serialization.XmlElementAttribute("DtAndPlcOfBirth", GetType(DateAndPlaceOfBirth)),  _
     System.Xml.Serialization.XmlElementAttribute("TaxIdNb", GetType(String)),  _
     System.Xml.Serialization.XmlElementAttribute("CstmrNb", GetType(String)),  _
     System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemElementName")>  _
    Public Item As Object
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public ItemElementName As ItemChoiceType
    
    ''' <summary>
    ''' Issr sits alongside the chosen identification and is not one of the alternatives.
    ''' </summary>
    Public Issr As String
End Class

End Namespace
