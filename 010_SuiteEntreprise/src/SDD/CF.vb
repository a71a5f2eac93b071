' Defines the classes that XmlSerializer maps onto parts of the ISO 20022 pain.008.001.02 customer
' direct debit initiation message, all in that namespace with qualified element names. Each class
' keeps its data in public obj-prefixed fields that carry the XML attributes, and wraps them in
' XmlIgnore properties, so the serializer reads and writes the fields while application code uses
' the properties. Optional value-typed fields pair with an objXxxSpecified flag that the property
' setter raises, and the serializer writes the value only while that flag is True. Getters for
' child objects and collections create an empty instance on first read, so merely reading one
' makes its element appear in the output. CustomerDirectDebitInitiationV02 holds a GroupHeader39
' and the payment-information entries, while the smaller classes describe accounts, institutions,
' tax and remittance parts used further down.
Imports System
Imports System.Xml
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Runtime.InteropServices.Marshal
Imports System.Data.Odbc
Namespace SDD

#Region "Credit Transfer V02"


  ''' <summary>
  ''' Carries either a DocumentType3Code value as Cd or a proprietary string as Prtry.
  ''' SerializableAttribute serves runtime binary serialization; XmlSerializer relies on the public
  ''' fields and their attributes instead.
  ''' </summary>
  <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", TypeName:="CreditorReferenceType1Choice")> _
  Public Class CreditorReferenceType1Choice

    ''' <summary>
    ''' EditorBrowsable Advanced keeps these obj fields out of IntelliSense in editors that hide
    ''' advanced members, steering callers to the properties. Because Cd is an enum value type it
    ''' can never be Nothing, so whether the Cd element is written depends on objCdSpecified, not on
    ''' the field itself.
    ''' </summary>
    < _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
        IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", ElementName:="Cd") _
    > Public objCd As DocumentType3Code

    ''' <summary>
    ''' Writing through this setter is what marks Cd for output; assigning objCd directly leaves
    ''' objCdSpecified False and the code is dropped when the object is serialized.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Cd() As DocumentType3Code
      Get
        Return Me.objCd
      End Get
      Set(ByVal Value As DocumentType3Code)
        Me.objCd = Value
        ' Raised on every set, including a set to the enum's default value, so even that value is
        ' then written.
        Me.objCdSpecified = True
      End Set
    End Property

    ''' <summary>
    ''' XmlSerializer pairs this flag with objCd by its name, the member name plus Specified;
    ''' XmlIgnore keeps the flag itself out of the XML. On deserialization the serializer sets it
    ''' True when a Cd element is read.
    ''' </summary>
    <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
     XmlIgnore()> _
    Public objCdSpecified As Boolean


    ''' <summary>
    ''' A reference type, so Prtry is written whenever the field is not Nothing and needs no
    ''' Specified flag; an empty string still yields an empty element.
    ''' </summary>
    < _
        EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
        DataType:="string", IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", ElementName:="Prtry") _
    > Public objPrtry As String

    ''' <summary>
    ''' Setting Prtry leaves objCdSpecified untouched, so if both Cd and Prtry have been set, both
    ''' elements are written.
    ''' </summary>
    <XmlIgnore()> _
    Public Property Prtry() As String
      Get
        Return Me.objPrtry
      End Get
      Set(ByVal Value As String)
        Me.objPrtry = Value
      End Set
    End Property

  End Class

  ''' <summary>
  ''' Identifies an account by a free-text Id, with an optional scheme name and issuer.
  ''' </summary>
  <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", TypeName:="GenericAccountIdentification1")> _
  Public Class GenericAccountIdentification1

    < _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
        DataType:="string", IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", ElementName:="Id") _
    > Public objId As String

    <XmlIgnore()> _
    Public Property Id() As String
      Get
        Return Me.objId
      End Get
      Set(ByVal Value As String)
        Me.objId = Value
      End Set
    End Property

    ''' <summary>
    ''' IsNullable False means a Nothing field produces no SchmeNm element at all rather than one
    ''' marked as nil.
    ''' </summary>
    < _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
        IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", Type:=GetType(AccountSchemeName1Choice), ElementName:="SchmeNm") _
    > Public objSchmeNm As AccountSchemeName1Choice

    ''' <summary>
    ''' The getter creates an empty AccountSchemeName1Choice on first read, so even a read-only
    ''' inspection leaves a non-Nothing field and an empty SchmeNm element in the output. Assigning
    ''' Nothing through the setter removes it again.
    ''' </summary>
    <XmlIgnore()> _
    Public Property SchmeNm() As AccountSchemeName1Choice
      Get
        If Me.objSchmeNm Is Nothing Then
          Me.objSchmeNm = New AccountSchemeName1Choice
        End If
        Return Me.objSchmeNm
      End Get
      Set(ByVal Value As AccountSchemeName1Choice)
        Me.objSchmeNm = Value
      End Set
    End Property

    < _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
        DataType:="string", IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", ElementName:="Issr") _
    > Public objIssr As String

    <XmlIgnore()> _
    Public Property Issr() As String
      Get
        Return Me.objIssr
      End Get
      Set(ByVal Value As String)
        Me.objIssr = Value
      End Set
    End Property

  End Class


  ''' <summary>
  ''' Holds the message-level header: message id, creation time, authorisations, transaction count,
  ''' control sum, initiating party and forwarding agent.
  ''' </summary>
  <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
  System.SerializableAttribute(), _
  System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", _
   TypeName:="GroupHeader39")> _
  Public Class GroupHeader39

    < _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
        DataType:="string", IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", ElementName:="MsgId") _
    > Public objMsgId As String

    <XmlIgnore()> _
    Public Property MsgId() As String
      Get
        Return Me.objMsgId
      End Get
      Set(ByVal Value As String)
        Me.objMsgId = Value
      End Set
    End Property

    ''' <summary>
    ''' Unlike the other members this field has no XmlElement attribute and no wrapping property, so
    ''' the serializer uses its defaults with the field name as the element name. The text is
    ''' written exactly as the caller formatted it, with no date-time conversion here.
    ''' </summary>
    Public CreDtTm As String

    ''' <summary>
    ''' An XmlElement attribute on a collection field makes each item its own Authstn element
    ''' directly under the header, with no wrapper element; an empty collection writes nothing.
    ''' </summary>
    < _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
        IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", Type:=GetType(Authorisation1Choice), ElementName:="Authstn") _
    > Public objAuthstnCollection As Authorisation1ChoiceCollection

    <XmlIgnore()> _
    Public Property AuthstnCollection() As Authorisation1ChoiceCollection
      Get
        If Me.objAuthstnCollection Is Nothing Then
          Me.objAuthstnCollection = New Authorisation1ChoiceCollection
        End If
        Return Me.objAuthstnCollection
      End Get
      Set(ByVal Value As Authorisation1ChoiceCollection)
        Me.objAuthstnCollection = Value
      End Set
    End Property

    ''' <summary>
    ''' Kept as text, so the count is written exactly as given; nothing in this class keeps it in
    ''' step with the number of transactions or entries.
    ''' </summary>
    < _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
        DataType:="string", IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", ElementName:="NbOfTxs") _
    > Public objNbOfTxs As String

    <XmlIgnore()> _
    Public Property NbOfTxs() As String
      Get
        Return Me.objNbOfTxs
      End Get
      Set(ByVal Value As String)
        Me.objNbOfTxs = Value
      End Set
    End Property

    ''' <summary>
    ''' A Decimal cannot be Nothing, so CtrlSum is written only after the setter has raised
    ''' objCtrlSumSpecified; a header built without setting it omits CtrlSum even though the field
    ''' holds 0.
    ''' </summary>
    < _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
        DataType:="decimal", IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", ElementName:="CtrlSum") _
    > Public objCtrlSum As Decimal

    <XmlIgnore()> _
    Public Property CtrlSum() As Decimal
      Get
        Return Me.objCtrlSum
      End Get
      Set(ByVal Value As Decimal)
        Me.objCtrlSum = Value
        Me.objCtrlSumSpecified = True
      End Set
    End Property

    <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
     XmlIgnore()> _
    Public objCtrlSumSpecified As Boolean

    < _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
        IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", Type:=GetType(PartyIdentification32), ElementName:="InitgPty") _
    > Public objInitgPty As PartyIdentification32

    ''' <summary>
    ''' Lazily created like the other child getters, so code can fill the party in place without
    ''' constructing it first.
    ''' </summary>
    <XmlIgnore()> _
    Public Property InitgPty() As PartyIdentification32
      Get
        If Me.objInitgPty Is Nothing Then
          Me.objInitgPty = New PartyIdentification32
        End If
        Return Me.objInitgPty
      End Get
      Set(ByVal Value As PartyIdentification32)
        Me.objInitgPty = Value
      End Set
    End Property

    < _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
        IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", Type:=GetType(BranchAndFinancialInstitutionIdentification4), ElementName:="FwdgAgt") _
    > Public objFwdgAgt As BranchAndFinancialInstitutionIdentification4

    ''' <summary>
    ''' Reading FwdgAgt on a header that had none creates an empty
    ''' BranchAndFinancialInstitutionIdentification4, and an empty FwdgAgt element then appears in
    ''' the output.
    ''' </summary>
    <XmlIgnore()> _
    Public Property FwdgAgt() As BranchAndFinancialInstitutionIdentification4
      Get
        If Me.objFwdgAgt Is Nothing Then
          Me.objFwdgAgt = New BranchAndFinancialInstitutionIdentification4
        End If
        Return Me.objFwdgAgt
      End Get
      Set(ByVal Value As BranchAndFinancialInstitutionIdentification4)
        Me.objFwdgAgt = Value
      End Set
    End Property

  End Class


  ''' <summary>
  ''' Top-level content of the direct debit initiation message: one group header and any number of
  ''' payment-information entries.
  ''' </summary>
  <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", TypeName:="CustomerDirectDebitInitiationV02")> _
  Public Class CustomerDirectDebitInitiationV02

    < _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
        IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", Type:=GetType(GroupHeader39), ElementName:="GrpHdr") _
    > Public objGrpHdr As GroupHeader39

    ''' <summary>
    ''' Callers can fill the header in place, for example by assigning GrpHdr.MsgId, because the
    ''' getter supplies a GroupHeader39 the first time it is read.
    ''' </summary>
    <XmlIgnore()> _
    Public Property GrpHdr() As GroupHeader39
      Get
        If Me.objGrpHdr Is Nothing Then
          Me.objGrpHdr = New GroupHeader39
        End If
        Return Me.objGrpHdr
      End Get
      Set(ByVal Value As GroupHeader39)
        Me.objGrpHdr = Value
      End Set
    End Property

    ''' <summary>
    ''' Each entry in the collection is written as its own PmtInf element with no wrapper, and each
    ''' PmtInf element read back is added as an entry.
    ''' </summary>
    < _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
        IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", Type:=GetType(PaymentInstructionInformation4), ElementName:="PmtInf") _
    > Public objPmtInfCollection As PaymentInstructionInformation4Collection

    ''' <summary>
    ''' Once created, the same collection is returned on every read, so items added through the
    ''' returned collection stay attached to this object.
    ''' </summary>
    <XmlIgnore()> _
    Public Property PmtInfCollection() As PaymentInstructionInformation4Collection
      Get
        If Me.objPmtInfCollection Is Nothing Then
          Me.objPmtInfCollection = New PaymentInstructionInformation4Collection
        End If
        Return Me.objPmtInfCollection
      End Get
      Set(ByVal Value As PaymentInstructionInformation4Collection)
        Me.objPmtInfCollection = Value
      End Set
    End Property

  End Class


  ''' <summary>
  ''' Same Cd-or-Prtry shape as CreditorReferenceType1Choice, but here Cd is a plain string, so
  ''' there is no Specified flag and each element is written whenever its field is not Nothing.
  ''' </summary>
  <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", TypeName:="ClearingSystemIdentification2Choice")> _
 Public Class ClearingSystemIdentification2Choice

    < _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
        DataType:="string", IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", ElementName:="Cd") _
    > Public objCd As String

    <XmlIgnore()> _
    Public Property Cd() As String
      Get
        Return Me.objCd
      End Get
      Set(ByVal Value As String)
        Me.objCd = Value
      End Set
    End Property

    < _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
        DataType:="string", IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", ElementName:="Prtry") _
    > Public objPrtry As String

    <XmlIgnore()> _
    Public Property Prtry() As String
      Get
        Return Me.objPrtry
      End Get
      Set(ByVal Value As String)
        Me.objPrtry = Value
      End Set
    End Property

  End Class


  ''' <summary>
  ''' Describes a tax period by a year, a period type code and an optional from-to date range.
  ''' </summary>
  <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
  System.SerializableAttribute(), _
  System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", _
   TypeName:="TaxPeriod1")> _
  Public Class TaxPeriod1

    ''' <summary>
    ''' DataType date makes the serializer write only the calendar-date part of objYr, dropping the
    ''' time of day.
    ''' </summary>
    < _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
        DataType:="date", IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", ElementName:="Yr") _
    > Public objYr As Date

    ''' <summary>
    ''' The setter raises objYrSpecified, so assigning any date, even one equal to the constructor's
    ''' value, makes Yr appear in the output.
    ''' </summary>
    <XmlIgnore()> _
    Public Property Yr() As Date
      Get
        Return Me.objYr
      End Get
      Set(ByVal Value As Date)
        Me.objYr = Value
        Me.objYrSpecified = True
      End Set
    End Property

    ''' <summary>
    ''' Get converts the stored value to UTC; set converts the given value to local time before
    ''' storing it and raises the flag. For a Utc-kind value at 23:30 on a machine at UTC+1, the
    ''' stored value is 00:30 local on the next day, so the date written for Yr moves one day on.
    ''' ToLocalTime treats an Unspecified-kind value as UTC.
    ''' </summary>
    <XmlIgnore()> _
    Property YrUtc() As Date
      Get
        Return Me.objYr.ToUniversalTime
      End Get
      Set(ByVal Value As Date)
        Me.objYr = Value.ToLocalTime
        Me.objYrSpecified = True
      End Set
    End Property


    ''' <summary>
    ''' Controls whether Yr is written; it starts False, so the constructor's seeded value stays out
    ''' of the XML.
    ''' </summary>
    <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
     XmlIgnore()> _
    Public objYrSpecified As Boolean

    ''' <summary>
    ''' An enum value type, so Tp is written only while objTpSpecified is True, which only the Tp
    ''' setter or deserialization makes so.
    ''' </summary>
    < _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
        IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", ElementName:="Tp") _
    > Public objTp As TaxRecordPeriod1Code

    <XmlIgnore()> _
    Public Property Tp() As TaxRecordPeriod1Code
      Get
        Return Me.objTp
      End Get
      Set(ByVal Value As TaxRecordPeriod1Code)
        Me.objTp = Value
        Me.objTpSpecified = True
      End Set
    End Property

    <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
     XmlIgnore()> _
    Public objTpSpecified As Boolean

    < _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
        IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", Type:=GetType(DatePeriodDetails), ElementName:="FrToDt") _
    > Public objFrToDt As DatePeriodDetails

    ''' <summary>
    ''' Lazily creates the date range, so reading FrToDt adds an empty FrToDt element unless it is
    ''' set back to Nothing.
    ''' </summary>
    <XmlIgnore()> _
    Public Property FrToDt() As DatePeriodDetails
      Get
        If Me.objFrToDt Is Nothing Then
          Me.objFrToDt = New DatePeriodDetails
        End If
        Return Me.objFrToDt
      End Get
      Set(ByVal Value As DatePeriodDetails)
        Me.objFrToDt = Value
      End Set
    End Property

    ''' <summary>
    ''' Seeds objYr with the current local time but leaves objYrSpecified False, so Yr is not
    ''' written until a setter runs; the seeded value only shows through the Yr and YrUtc getters.
    ''' </summary>
    Public Sub New()
      Me.objYr = Date.Now
    End Sub
  End Class

  ''' <summary>
  ''' Represents an amount whose currency travels as an attribute and whose number is the element's
  ''' own text.
  ''' </summary>
  <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", TypeName:="ActiveOrHistoricCurrencyAndAmount")> _
  Public Class ActiveOrHistoricCurrencyAndAmount

    ''' <summary>
    ''' Written as the Ccy attribute on the amount element, not as a child element; when objCcy is
    ''' Nothing the attribute is left out.
    ''' </summary>
    < _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlAttributeAttribute("Ccy", DataType:="string") _
    > Public objCcy As String

    <XmlIgnore()> _
    Public Property Ccy() As String
      Get
        Return Me.objCcy
      End Get
      Set(ByVal Value As String)
        Me.objCcy = Value
      End Set
    End Property

    ''' <summary>
    ''' XmlText makes the decimal the element's text content: Ccy set to EUR with Value 12.5 gives
    ''' one element carrying a Ccy attribute and the text 12.5.
    ''' </summary>
    < _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlTextAttribute(DataType:="decimal") _
    > Public objValue As Decimal

    <XmlIgnore()> _
    Public Property Value() As Decimal
      Get
        Return Me.objValue
      End Get
      Set(ByVal Value As Decimal)
        Me.objValue = Value
        Me.objValueSpecified = True
      End Set
    End Property

    <EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
     XmlIgnore()> _
    Public objValueSpecified As Boolean

    ''' <summary>
    ''' Raises objValueSpecified from the start, so a new amount is written with the text 0 even if
    ''' Value was never assigned; the Value setter raising it again changes nothing.
    ''' </summary>
    Public Sub New()
      Me.objValueSpecified = True
    End Sub
  End Class


  ''' <summary>
  ''' Holds unstructured remittance lines and structured remittance blocks, each as a repeatable
  ''' element.
  ''' </summary>
  <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
  System.SerializableAttribute(), _
  System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", _
   TypeName:="RemittanceInformation5")> _
  Public Class RemittanceInformation5

    ''' <summary>
    ''' Each string in the collection becomes its own Ustrd element; the GetType(String) argument
    ''' names the item type the serializer writes and reads under that name.
    ''' </summary>
    < _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute("Ustrd", GetType(String), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
        DataType:="string", IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02") _
    > Public objUstrdCollection As UstrdCollection

    ''' <summary>
    ''' Lazily created, and an empty collection writes no Ustrd elements, so reading this property
    ''' has no effect on the output.
    ''' </summary>
    <XmlIgnore()> _
    Public Property UstrdCollection() As UstrdCollection
      Get
        If Me.objUstrdCollection Is Nothing Then
          Me.objUstrdCollection = New UstrdCollection
        End If
        Return Me.objUstrdCollection
      End Get
      Set(ByVal Value As UstrdCollection)
        Me.objUstrdCollection = Value
      End Set
    End Property

    ''' <summary>
    ''' Each StructuredRemittanceInformation7 item becomes a separate Strd element with no wrapper.
    ''' </summary>
    < _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute("Strd", GetType(StructuredRemittanceInformation7), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02") _
    > Public objStrdCollection As StructuredRemittanceInformation7Collection

    <XmlIgnore()> _
    Public Property StrdCollection() As StructuredRemittanceInformation7Collection
      Get
        If Me.objStrdCollection Is Nothing Then
          Me.objStrdCollection = New StructuredRemittanceInformation7Collection
        End If
        Return Me.objStrdCollection
      End Get
      Set(ByVal Value As StructuredRemittanceInformation7Collection)
        Me.objStrdCollection = Value
      End Set
    End Property

  End Class

  ''' <summary>
  ''' Identifies a financial institution by BIC, clearing-system membership, name, postal address or
  ''' another identifier.
  ''' </summary>
  <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
   System.SerializableAttribute(), _
   System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", _
    TypeName:="FinancialInstitutionIdentification7")> _
   Public Class FinancialInstitutionIdentification7
    < _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
        DataType:="string", IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", ElementName:="BIC") _
    > Public objBIC As String

    <XmlIgnore()> _
    Public Property BIC() As String
      Get
        Return Me.objBIC
      End Get
      Set(ByVal Value As String)
        Me.objBIC = Value
      End Set
    End Property

    < _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
        IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", Type:=GetType(ClearingSystemMemberIdentification2), ElementName:="ClrSysMmbId") _
    > Public objClrSysMmbId As ClearingSystemMemberIdentification2

    ''' <summary>
    ''' This getter, like PstlAdr and Othr below, creates its child on first read, so a read used
    ''' only to inspect the institution adds an empty element to the XML.
    ''' </summary>
    <XmlIgnore()> _
    Public Property ClrSysMmbId() As ClearingSystemMemberIdentification2
      Get
        If Me.objClrSysMmbId Is Nothing Then
          Me.objClrSysMmbId = New ClearingSystemMemberIdentification2
        End If
        Return Me.objClrSysMmbId
      End Get
      Set(ByVal Value As ClearingSystemMemberIdentification2)
        Me.objClrSysMmbId = Value
      End Set
    End Property

    < _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
        DataType:="string", IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", ElementName:="Nm") _
    > Public objNm As String

    <XmlIgnore()> _
    Public Property Nm() As String
      Get
        Return Me.objNm
      End Get
      Set(ByVal Value As String)
        Me.objNm = Value
      End Set
    End Property

    < _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
        IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", Type:=GetType(PostalAddress6), ElementName:="PstlAdr") _
    > Public objPstlAdr As PostalAddress6

    <XmlIgnore()> _
    Public Property PstlAdr() As PostalAddress6
      Get
        If Me.objPstlAdr Is Nothing Then
          Me.objPstlAdr = New PostalAddress6
        End If
        Return Me.objPstlAdr
      End Get
      Set(ByVal Value As PostalAddress6)
        Me.objPstlAdr = Value
      End Set
    End Property

    < _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
        IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", Type:=GetType(GenericFinancialIdentification1), ElementName:="Othr") _
    > Public objOthr As GenericFinancialIdentification1

    <XmlIgnore()> _
    Public Property Othr() As GenericFinancialIdentification1
      Get
        If Me.objOthr Is Nothing Then
          Me.objOthr = New GenericFinancialIdentification1
        End If
        Return Me.objOthr
      End Get
      Set(ByVal Value As GenericFinancialIdentification1)
        Me.objOthr = Value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Describes a cash account by its identifier, type, currency and name.
  ''' </summary>
  <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
   System.SerializableAttribute(), _
   System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", _
   TypeName:="CashAccount16")> _
   Public Class CashAccount16
    < _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
        IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", Type:=GetType(AccountIdentification4Choice), ElementName:="Id") _
    > Public objId As AccountIdentification4Choice

    ''' <summary>
    ''' Reading Id on a fresh account creates an empty AccountIdentification4Choice, so callers can
    ''' set the identifier in place.
    ''' </summary>
    <XmlIgnore()> _
    Public Property Id() As AccountIdentification4Choice
      Get
        If Me.objId Is Nothing Then
          Me.objId = New AccountIdentification4Choice
        End If
        Return Me.objId
      End Get
      Set(ByVal Value As AccountIdentification4Choice)
        Me.objId = Value
      End Set
    End Property

    < _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
        IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", Type:=GetType(GenericFinancialIdentification1), ElementName:="Othr") _
    > Public objOthr As GenericFinancialIdentification1

    <XmlIgnore()> _
    Public Property Othr() As GenericFinancialIdentification1
      Get
        If Me.objOthr Is Nothing Then
          Me.objOthr = New GenericFinancialIdentification1
        End If
        Return Me.objOthr
      End Get
      Set(ByVal Value As GenericFinancialIdentification1)
        Me.objOthr = Value
      End Set
    End Property

    < _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
        IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", Type:=GetType(CashAccountType2), ElementName:="Tp") _
    > Public objTp As CashAccountType2

    ''' <summary>
    ''' Lazily created; an account whose Tp is read but never filled gets an empty Tp element.
    ''' </summary>
    <XmlIgnore()> _
    Public Property Tp() As CashAccountType2
      Get
        If Me.objTp Is Nothing Then
          Me.objTp = New CashAccountType2
        End If
        Return Me.objTp
      End Get
      Set(ByVal Value As CashAccountType2)
        Me.objTp = Value
      End Set
    End Property

    ''' <summary>
    ''' Here the currency is a child element, unlike ActiveOrHistoricCurrencyAndAmount where Ccy is
    ''' an attribute.
    ''' </summary>
    < _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
        DataType:="string", IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", ElementName:="Ccy") _
    > Public objCcy As String

    <XmlIgnore()> _
    Public Property Ccy() As String
      Get
        Return Me.objCcy
      End Get
      Set(ByVal Value As String)
        Me.objCcy = Value
      End Set
    End Property

    < _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
        DataType:="string", IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", ElementName:="Nm") _
    > Public objNm As String

    <XmlIgnore()> _
    Public Property Nm() As String
      Get
        Return Me.objNm
      End Get
      Set(ByVal Value As String)
        Me.objNm = Value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Three optional strings; each element is written only while its field is not Nothing, and an
  ''' empty string still produces an empty element.
  ''' </summary>
  <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
   System.SerializableAttribute(), _
   System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", _
   TypeName:="TaxParty1")> _
   Public Class TaxParty1
    < _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
        DataType:="string", IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", ElementName:="TaxId") _
    > Public objTaxId As String

    <XmlIgnore()> _
    Public Property TaxId() As String
      Get
        Return Me.objTaxId
      End Get
      Set(ByVal Value As String)
        Me.objTaxId = Value
      End Set
    End Property

    < _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
        DataType:="string", IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", ElementName:="RegnId") _
    > Public objRegnId As String

    <XmlIgnore()> _
    Public Property RegnId() As String
      Get
        Return Me.objRegnId
      End Get
      Set(ByVal Value As String)
        Me.objRegnId = Value
      End Set
    End Property

    < _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
        System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
        DataType:="string", IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", ElementName:="TaxTp") _
    > Public objTaxTp As String

    <XmlIgnore()> _
    Public Property TaxTp() As String
      Get
        Return Me.objTaxTp
      End Get
      Set(ByVal Value As String)
        Me.objTaxTp = Value
      End Set
    End Property
  End Class
#End Region

End Namespace
