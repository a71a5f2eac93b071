' Defines XML-serializable classes for pain.001.001.03 credit-transfer elements: payment
' identifiers, generic financial and person identification, amount choices, the
' payment-instruction block, referred document type, account identification and tax party. Each
' class pairs public fields that carry the XmlSerializer element attributes with XmlIgnore
' properties that wrap them. XML reads and writes go only through the fields, while calling code
' uses the properties. Getters of object-typed properties create an empty child on first read,
' which makes that child non-null and so written on the next serialization. Value-typed optional
' elements in PaymentInstructionInformation3 pair with a Boolean Specified field that their
' setters raise, and the serializer emits those elements only once that flag is True.
Imports System.ComponentModel
Imports System.Xml
Imports System.Xml.Serialization
Namespace SCTv4


''' <summary>
''' Holds the two payment references of a transaction as plain strings with no lazy creation, so a
''' Nothing value simply leaves that element out of the XML.
''' </summary>
<Serializable(),  _
 EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
 XmlType(TypeName:="PaymentIdentification1", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
Public Class PaymentIdentification1
    ''' <summary>
    ''' IsNullable false makes the serializer omit InstrId when the field is Nothing rather than
    ''' write an xsi:nil element; an empty string still produces an empty InstrId element.
    ''' </summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlElementAttribute(ElementName:="InstrId", IsNullable:=false, DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
      Public objInstrId As String
    ''' <summary>
    ''' Declared after objInstrId, so EndToEndId is written second; without Order attributes the
    ''' serializer follows field declaration order, which must match the schema sequence.
    ''' </summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlElementAttribute(ElementName:="EndToEndId", IsNullable:=false, DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
      Public objEndToEndId As String
    ''' <summary>
    ''' XmlIgnore keeps each wrapper property from being serialized a second time alongside its
    ''' backing field; the property only forwards to objInstrId.
    ''' </summary>
    <XmlIgnore()>  _
    Public Property InstrId() As String
        Get
            Return Me.objInstrId
        End Get
        Set(ByVal value As String)
            Me.objInstrId = value
        End Set
    End Property
    <XmlIgnore()>  _
    Public Property EndToEndId() As String
        Get
            Return Me.objEndToEndId
        End Get
        Set(ByVal value As String)
            Me.objEndToEndId = value
        End Set
    End Property


End Class


''' <summary>
''' Identifies a financial item by an Id string plus an optional scheme name and issuer; only
''' SchmeNm is an object and only it is created lazily.
''' </summary>
<Serializable(),  _
 EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
 XmlType(TypeName:="GenericFinancialIdentification1", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
Public Class GenericFinancialIdentification1
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlElementAttribute(ElementName:="Id", IsNullable:=false, DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
      Public objId As String
    ''' <summary>
    ''' Nested object field: the SchmeNm element is written only while this is non-null, so it stays
    ''' absent until something assigns it or reads the SchmeNm property.
    ''' </summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlElementAttribute(GetType(FinancialIdentificationSchemeName1Choice), ElementName:="SchmeNm", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
      Public objSchmeNm As FinancialIdentificationSchemeName1Choice
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlElementAttribute(ElementName:="Issr", IsNullable:=false, DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
      Public objIssr As String
    <XmlIgnore()>  _
    Public Property Id() As String
        Get
            Return Me.objId
        End Get
        Set(ByVal value As String)
            Me.objId = value
        End Set
    End Property
    <XmlIgnore()>  _
    Public Property SchmeNm() As FinancialIdentificationSchemeName1Choice
        Get
            ' Reading SchmeNm, even just to inspect it, creates an empty scheme-name object, after
            ' which serialization writes an SchmeNm element for it; assign Nothing afterwards to
            ' drop it again.
            If Me.objSchmeNm Is Nothing Then Me.objSchmeNm = New FinancialIdentificationSchemeName1Choice
            Return Me.objSchmeNm
        End Get
        Set(ByVal value As FinancialIdentificationSchemeName1Choice)
            Me.objSchmeNm = value
        End Set
    End Property
    <XmlIgnore()>  _
    Public Property Issr() As String
        Get
            Return Me.objIssr
        End Get
        Set(ByVal value As String)
            Me.objIssr = value
        End Set
    End Property


End Class


''' <summary>
''' Person identification holding an optional date and place of birth and a list of other
''' identifiers; both getters create their child on first read.
''' </summary>
<Serializable(),  _
 EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
 XmlType(TypeName:="PersonIdentification5", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
Public Class PersonIdentification5
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlElementAttribute(GetType(DateAndPlaceOfBirth), ElementName:="DtAndPlcOfBirth", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
      Public objDtAndPlcOfBirth As DateAndPlaceOfBirth
    ''' <summary>
    ''' Because XmlElementAttribute names the item type on a collection field, each item is written
    ''' as its own Othr element with no wrapping element, and an empty collection writes nothing.
    ''' </summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlElementAttribute(GetType(GenericPersonIdentification1), ElementName:="Othr", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
      Public objOthrCollection As GenericPersonIdentification1Collection
    <XmlIgnore()>  _
    Public Property DtAndPlcOfBirth() As DateAndPlaceOfBirth
        Get
            ' Reading DtAndPlcOfBirth creates an empty birth record, which is then serialized as a
            ' DtAndPlcOfBirth element even if none of its own fields are filled.
            If Me.objDtAndPlcOfBirth Is Nothing Then Me.objDtAndPlcOfBirth = New DateAndPlaceOfBirth
            Return Me.objDtAndPlcOfBirth
        End Get
        Set(ByVal value As DateAndPlaceOfBirth)
            Me.objDtAndPlcOfBirth = value
        End Set
    End Property
    <XmlIgnore()>  _
    Public Property OthrCollection() As GenericPersonIdentification1Collection
        Get
            ' Lazy creation lets callers write OthrCollection.Add without a null check; the new
            ' empty collection still writes no Othr elements until items are added.
            If Me.objOthrCollection Is Nothing Then Me.objOthrCollection = New GenericPersonIdentification1Collection
            Return Me.objOthrCollection
        End Get
        Set(ByVal value As GenericPersonIdentification1Collection)
            Me.objOthrCollection = value
        End Set
    End Property


End Class


''' <summary>
''' Both amount fields are independent: nothing here clears one when the other is set, so every
''' non-null one is written at serialization time, InstdAmt first.
''' </summary>
<Serializable(),  _
 EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
 XmlType(TypeName:="AmountType3Choice", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
Public Class AmountType3Choice
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlElementAttribute(GetType(ActiveOrHistoricCurrencyAndAmount), ElementName:="InstdAmt", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
      Public objInstdAmt As ActiveOrHistoricCurrencyAndAmount
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlElementAttribute(GetType(EquivalentAmount2), ElementName:="EqvtAmt", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
      Public objEqvtAmt As EquivalentAmount2
    <XmlIgnore()>  _
    Public Property InstdAmt() As ActiveOrHistoricCurrencyAndAmount
        Get
            ' Reading InstdAmt creates an empty amount object, so the element appears in the
            ' output from then on.
            If Me.objInstdAmt Is Nothing Then Me.objInstdAmt = New ActiveOrHistoricCurrencyAndAmount
            Return Me.objInstdAmt
        End Get
        Set(ByVal value As ActiveOrHistoricCurrencyAndAmount)
            Me.objInstdAmt = value
        End Set
    End Property
    <XmlIgnore()>  _
    Public Property EqvtAmt() As EquivalentAmount2
        Get
            ' Touching EqvtAmt, even on an instance meant to carry InstdAmt, creates an EqvtAmt
            ' object and so adds a second amount element to the output.
            If Me.objEqvtAmt Is Nothing Then Me.objEqvtAmt = New EquivalentAmount2
            Return Me.objEqvtAmt
        End Get
        Set(ByVal value As EquivalentAmount2)
            Me.objEqvtAmt = value
        End Set
    End Property


End Class


''' <summary>
''' Payment-instruction block: identifies the batch, its method, counts and dates, the debtor side
''' and charges, then holds the list of individual credit transfers.
''' </summary>
<Serializable(),  _
 EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
 XmlType(TypeName:="PaymentInstructionInformation3", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
Public Class PaymentInstructionInformation3
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlElementAttribute(ElementName:="PmtInfId", IsNullable:=false, DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
      Public objPmtInfId As String
    ''' <summary>
    ''' An enum is a value type and can never be Nothing, so whether PmtMtd appears in the XML is
    ''' governed by objPmtMtdSpecified instead.
    ''' </summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlElementAttribute(ElementName:="PmtMtd", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
      Public objPmtMtd As PaymentMethod3Code
    ''' <summary>
    ''' The serializer pairs this flag with objPmtMtd by name: while False, PmtMtd is left out on
    ''' write, and on read it is set True when the element is present. XmlIgnore keeps the flag
    ''' itself out of the XML.
    ''' </summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlIgnoreAttribute()>  _
      Public objPmtMtdSpecified As Boolean
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlElementAttribute(ElementName:="BtchBookg", IsNullable:=false, DataType:="boolean", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
      Public objBtchBookg As Boolean
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlIgnoreAttribute()>  _
      Public objBtchBookgSpecified As Boolean
    ''' <summary>
    ''' The transaction count is kept as text, so nothing here checks that it is numeric or equals
    ''' the number of items in objCdtTrfTxInfCollection; callers keep the two in step.
    ''' </summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlElementAttribute(ElementName:="NbOfTxs", IsNullable:=false, DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
      Public objNbOfTxs As String
    ''' <summary>
    ''' Written as an xs:decimal only when objCtrlSumSpecified is True, so the default 0 of an
    ''' untouched instance never appears in the output.
    ''' </summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlElementAttribute(ElementName:="CtrlSum", IsNullable:=false, DataType:="decimal", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
      Public objCtrlSum As Decimal
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlIgnoreAttribute()>  _
      Public objCtrlSumSpecified As Boolean
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlElementAttribute(GetType(PaymentTypeInformation19), ElementName:="PmtTpInf", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
      Public objPmtTpInf As PaymentTypeInformation19
    ''' <summary>
    ''' Starts as the current local time at construction but stays out of the XML until
    ''' objReqdExctnDtSpecified is True; DataType date writes only the calendar day and drops the
    ''' time of day.
    ''' </summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlElementAttribute(ElementName:="ReqdExctnDt", IsNullable:=false, DataType:="date", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
      Public objReqdExctnDt As Date = Date.Now
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlIgnoreAttribute()>  _
      Public objReqdExctnDtSpecified As Boolean
    ''' <summary>
    ''' Same pattern as objReqdExctnDt: the constructor default is written only after the matching
    ''' Specified flag is raised, and only its day part is serialized.
    ''' </summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlElementAttribute(ElementName:="PoolgAdjstmntDt", IsNullable:=false, DataType:="date", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
      Public objPoolgAdjstmntDt As Date = Date.Now
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlIgnoreAttribute()>  _
      Public objPoolgAdjstmntDtSpecified As Boolean
    ''' <summary>
    ''' Debtor party; like the other object fields below it is written only while non-null, and its
    ''' getter creates it on first read.
    ''' </summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlElementAttribute(GetType(PartyIdentification32), ElementName:="Dbtr", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
      Public objDbtr As PartyIdentification32
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlElementAttribute(GetType(CashAccount16), ElementName:="DbtrAcct", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
      Public objDbtrAcct As CashAccount16
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlElementAttribute(GetType(BranchAndFinancialInstitutionIdentification4), ElementName:="DbtrAgt", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
      Public objDbtrAgt As BranchAndFinancialInstitutionIdentification4
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlElementAttribute(GetType(CashAccount16), ElementName:="DbtrAgtAcct", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
      Public objDbtrAgtAcct As CashAccount16
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlElementAttribute(GetType(PartyIdentification32), ElementName:="UltmtDbtr", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
      Public objUltmtDbtr As PartyIdentification32
    ''' <summary>
    ''' Enum field whose presence is controlled by objChrgBrSpecified, in the same way as objPmtMtd.
    ''' </summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlElementAttribute(ElementName:="ChrgBr", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
      Public objChrgBr As ChargeBearerType1Code
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlIgnoreAttribute()>  _
      Public objChrgBrSpecified As Boolean
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlElementAttribute(GetType(CashAccount16), ElementName:="ChrgsAcct", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
      Public objChrgsAcct As CashAccount16
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlElementAttribute(GetType(BranchAndFinancialInstitutionIdentification4), ElementName:="ChrgsAcctAgt", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
      Public objChrgsAcctAgt As BranchAndFinancialInstitutionIdentification4
    ''' <summary>
    ''' Repeated CdtTrfTxInf elements written one per item without a wrapper; this collection and
    ''' objNbOfTxs are independent fields.
    ''' </summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlElementAttribute(GetType(CreditTransferTransactionInformation10), ElementName:="CdtTrfTxInf", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
      Public objCdtTrfTxInfCollection As CreditTransferTransactionInformation10Collection
    <XmlIgnore()>  _
    Public Property PmtInfId() As String
        Get
            Return Me.objPmtInfId
        End Get
        Set(ByVal value As String)
            Me.objPmtInfId = value
        End Set
    End Property
    <XmlIgnore()>  _
    Public Property PmtMtd() As PaymentMethod3Code
        Get
            Return Me.objPmtMtd
        End Get
        Set(ByVal value As PaymentMethod3Code)
            Me.objPmtMtd = value
            ' Raising the flag here is what makes an assigned method appear in the XML; assigning
            ' objPmtMtd directly leaves the flag False and the element omitted.
            Me.objPmtMtdSpecified = True
        End Set
    End Property
    ''' <summary>
    ''' Setting False still writes BtchBookg as false, because the setter marks it specified; only a
    ''' value that is never set leaves the element out.
    ''' </summary>
    <XmlIgnore()>  _
    Public Property BtchBookg() As Boolean
        Get
            Return Me.objBtchBookg
        End Get
        Set(ByVal value As Boolean)
            Me.objBtchBookg = value
            Me.objBtchBookgSpecified = True
        End Set
    End Property
    <XmlIgnore()>  _
    Public Property NbOfTxs() As String
        Get
            Return Me.objNbOfTxs
        End Get
        Set(ByVal value As String)
            Me.objNbOfTxs = value
        End Set
    End Property
    <XmlIgnore()>  _
    Public Property CtrlSum() As Decimal
        Get
            Return Me.objCtrlSum
        End Get
        Set(ByVal value As Decimal)
            Me.objCtrlSum = value
            ' A sum of 0 assigned through this setter is still written, because the flag is raised
            ' whatever the value.
            Me.objCtrlSumSpecified = True
        End Set
    End Property
    <XmlIgnore()>  _
    Public Property PmtTpInf() As PaymentTypeInformation19
        Get
            ' Reading PmtTpInf creates an empty payment-type object, which is then serialized as a
            ' PmtTpInf element.
            If Me.objPmtTpInf Is Nothing Then Me.objPmtTpInf = New PaymentTypeInformation19
            Return Me.objPmtTpInf
        End Get
        Set(ByVal value As PaymentTypeInformation19)
            Me.objPmtTpInf = value
        End Set
    End Property
    <XmlIgnore()>  _
    Public Property ReqdExctnDt() As Date
        Get
            Return Me.objReqdExctnDt
        End Get
        Set(ByVal value As Date)
            Me.objReqdExctnDt = value
            ' Going through this setter, instead of only the field initializer, is what puts
            ' ReqdExctnDt in the output.
            Me.objReqdExctnDtSpecified = True
        End Set
    End Property
    ''' <summary>
    ''' UTC view of the same stored field: the getter converts with ToUniversalTime and the setter
    ''' stores value.ToLocalTime, so both properties share one field and one Specified flag.
    ''' </summary>
    <XmlIgnore()>  _
    Public Property ReqdExctnDtUtc() As Date
        Get
            ' ToUniversalTime treats a stored value of Local or Unspecified kind as local time and
            ' converts it; a value already marked Utc is returned unchanged.
            Return Me.objReqdExctnDt.ToUniversalTime
        End Get
        Set(ByVal value As Date)
            ' A value of Local kind passes through ToLocalTime unchanged, while Unspecified is
            ' treated as UTC. In a zone at UTC+2, assigning 23:00 UTC stores 01:00 local on the
            ' next day, and since only the day is serialized, the written date is one day after
            ' the UTC day passed in.
            Me.objReqdExctnDt = value.ToLocalTime
            Me.objReqdExctnDtSpecified = True
        End Set
    End Property
    <XmlIgnore()>  _
    Public Property PoolgAdjstmntDt() As Date
        Get
            Return Me.objPoolgAdjstmntDt
        End Get
        Set(ByVal value As Date)
            Me.objPoolgAdjstmntDt = value
            Me.objPoolgAdjstmntDtSpecified = True
        End Set
    End Property
    ''' <summary>
    ''' Mirrors ReqdExctnDtUtc for the pooling adjustment date, sharing objPoolgAdjstmntDt and its
    ''' Specified flag with PoolgAdjstmntDt.
    ''' </summary>
    <XmlIgnore()>  _
    Public Property PoolgAdjstmntDtUtc() As Date
        Get
            Return Me.objPoolgAdjstmntDt.ToUniversalTime
        End Get
        Set(ByVal value As Date)
            ' The same local-time shift applies here, so the written day can differ from the UTC
            ' day assigned.
            Me.objPoolgAdjstmntDt = value.ToLocalTime
            Me.objPoolgAdjstmntDtSpecified = True
        End Set
    End Property
    <XmlIgnore()>  _
    Public Property Dbtr() As PartyIdentification32
        Get
            ' Reading Dbtr creates an empty debtor party, so the Dbtr element is written from then
            ' on.
            If Me.objDbtr Is Nothing Then Me.objDbtr = New PartyIdentification32
            Return Me.objDbtr
        End Get
        Set(ByVal value As PartyIdentification32)
            Me.objDbtr = value
        End Set
    End Property
    <XmlIgnore()>  _
    Public Property DbtrAcct() As CashAccount16
        Get
            If Me.objDbtrAcct Is Nothing Then Me.objDbtrAcct = New CashAccount16
            Return Me.objDbtrAcct
        End Get
        Set(ByVal value As CashAccount16)
            Me.objDbtrAcct = value
        End Set
    End Property
    <XmlIgnore()>  _
    Public Property DbtrAgt() As BranchAndFinancialInstitutionIdentification4
        Get
            ' Getters of the agent and account properties in this class follow the same rule: the
            ' first read makes the element present in the output.
            If Me.objDbtrAgt Is Nothing Then Me.objDbtrAgt = New BranchAndFinancialInstitutionIdentification4
            Return Me.objDbtrAgt
        End Get
        Set(ByVal value As BranchAndFinancialInstitutionIdentification4)
            Me.objDbtrAgt = value
        End Set
    End Property
    <XmlIgnore()>  _
    Public Property DbtrAgtAcct() As CashAccount16
        Get
            If Me.objDbtrAgtAcct Is Nothing Then Me.objDbtrAgtAcct = New CashAccount16
            Return Me.objDbtrAgtAcct
        End Get
        Set(ByVal value As CashAccount16)
            Me.objDbtrAgtAcct = value
        End Set
    End Property
    ''' <summary>
    ''' Reading UltmtDbtr to test whether an ultimate debtor exists creates one; check objUltmtDbtr
    ''' for Nothing instead when the element must stay absent.
    ''' </summary>
    <XmlIgnore()>  _
    Public Property UltmtDbtr() As PartyIdentification32
        Get
            If Me.objUltmtDbtr Is Nothing Then Me.objUltmtDbtr = New PartyIdentification32
            Return Me.objUltmtDbtr
        End Get
        Set(ByVal value As PartyIdentification32)
            Me.objUltmtDbtr = value
        End Set
    End Property
    <XmlIgnore()>  _
    Public Property ChrgBr() As ChargeBearerType1Code
        Get
            Return Me.objChrgBr
        End Get
        Set(ByVal value As ChargeBearerType1Code)
            Me.objChrgBr = value
            ' The charge bearer is written only once this setter has run; an untouched instance
            ' omits ChrgBr even though the enum holds its default value.
            Me.objChrgBrSpecified = True
        End Set
    End Property
    <XmlIgnore()>  _
    Public Property ChrgsAcct() As CashAccount16
        Get
            ' Reading ChrgsAcct creates an empty charges account, which is then written as a
            ' ChrgsAcct element.
            If Me.objChrgsAcct Is Nothing Then Me.objChrgsAcct = New CashAccount16
            Return Me.objChrgsAcct
        End Get
        Set(ByVal value As CashAccount16)
            Me.objChrgsAcct = value
        End Set
    End Property
    <XmlIgnore()>  _
    Public Property ChrgsAcctAgt() As BranchAndFinancialInstitutionIdentification4
        Get
            If Me.objChrgsAcctAgt Is Nothing Then Me.objChrgsAcctAgt = New BranchAndFinancialInstitutionIdentification4
            Return Me.objChrgsAcctAgt
        End Get
        Set(ByVal value As BranchAndFinancialInstitutionIdentification4)
            Me.objChrgsAcctAgt = value
        End Set
    End Property
    <XmlIgnore()>  _
    Public Property CdtTrfTxInfCollection() As CreditTransferTransactionInformation10Collection
        Get
            ' Lazy creation lets callers add transactions without a null check; objNbOfTxs and
            ' objCtrlSum are not updated when items are added.
            If Me.objCdtTrfTxInfCollection Is Nothing Then Me.objCdtTrfTxInfCollection = New CreditTransferTransactionInformation10Collection
            Return Me.objCdtTrfTxInfCollection
        End Get
        Set(ByVal value As CreditTransferTransactionInformation10Collection)
            Me.objCdtTrfTxInfCollection = value
        End Set
    End Property


End Class


''' <summary>
''' Referred-document type built from a code-or-proprietary choice object and an optional issuer
''' string.
''' </summary>
<Serializable(),  _
 EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
 XmlType(TypeName:="ReferredDocumentType2", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
Public Class ReferredDocumentType2
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlElementAttribute(GetType(ReferredDocumentType1Choice), ElementName:="CdOrPrtry", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
      Public objCdOrPrtry As ReferredDocumentType1Choice
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlElementAttribute(ElementName:="Issr", IsNullable:=false, DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
      Public objIssr As String
    <XmlIgnore()>  _
    Public Property CdOrPrtry() As ReferredDocumentType1Choice
        Get
            ' Reading CdOrPrtry creates an empty choice object, so a CdOrPrtry element is written
            ' from then on.
            If Me.objCdOrPrtry Is Nothing Then Me.objCdOrPrtry = New ReferredDocumentType1Choice
            Return Me.objCdOrPrtry
        End Get
        Set(ByVal value As ReferredDocumentType1Choice)
            Me.objCdOrPrtry = value
        End Set
    End Property
    <XmlIgnore()>  _
    Public Property Issr() As String
        Get
            Return Me.objIssr
        End Get
        Set(ByVal value As String)
            Me.objIssr = value
        End Set
    End Property


End Class


''' <summary>
''' Account identification with an IBAN string and an alternative Othr object as independent fields;
''' nothing here clears one when the other is set, so every non-null one is written, IBAN first.
''' </summary>
<Serializable(),  _
 EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
 XmlType(TypeName:="AccountIdentification4Choice", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
Public Class AccountIdentification4Choice
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlElementAttribute(ElementName:="IBAN", IsNullable:=false, DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
      Public objIBAN As String
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlElementAttribute(GetType(GenericAccountIdentification1), ElementName:="Othr", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
      Public objOthr As GenericAccountIdentification1
    <XmlIgnore()>  _
    Public Property IBAN() As String
        Get
            ' IBAN text is stored and written as given, with no format or checksum validation in
            ' this class.
            Return Me.objIBAN
        End Get
        Set(ByVal value As String)
            Me.objIBAN = value
        End Set
    End Property
    <XmlIgnore()>  _
    Public Property Othr() As GenericAccountIdentification1
        Get
            ' Reading Othr on an account identified by IBAN creates an Othr object, which then
            ' appears as a second identification element in the output.
            If Me.objOthr Is Nothing Then Me.objOthr = New GenericAccountIdentification1
            Return Me.objOthr
        End Get
        Set(ByVal value As GenericAccountIdentification1)
            Me.objOthr = value
        End Set
    End Property

End Class


''' <summary>
''' Tax party with three optional strings and an optional authorisation object; only Authstn is
''' created lazily.
''' </summary>
<Serializable(),  _
 EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
 XmlType(TypeName:="TaxParty2", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
Public Class TaxParty2
    ''' <summary>
    ''' Like the other string fields in this class, TaxId is left out of the XML while Nothing and
    ''' written in declaration order before RegnId and TaxTp.
    ''' </summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlElementAttribute(ElementName:="TaxId", IsNullable:=false, DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
      Public objTaxId As String
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlElementAttribute(ElementName:="RegnId", IsNullable:=false, DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
      Public objRegnId As String
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlElementAttribute(ElementName:="TaxTp", IsNullable:=false, DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
      Public objTaxTp As String
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced),  _
     XmlElementAttribute(GetType(TaxAuthorisation1), ElementName:="Authstn", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")>  _
      Public objAuthstn As TaxAuthorisation1
    <XmlIgnore()>  _
    Public Property TaxId() As String
        Get
            Return Me.objTaxId
        End Get
        Set(ByVal value As String)
            Me.objTaxId = value
        End Set
    End Property
    <XmlIgnore()>  _
    Public Property RegnId() As String
        Get
            Return Me.objRegnId
        End Get
        Set(ByVal value As String)
            Me.objRegnId = value
        End Set
    End Property
    <XmlIgnore()>  _
    Public Property TaxTp() As String
        Get
            Return Me.objTaxTp
        End Get
        Set(ByVal value As String)
            Me.objTaxTp = value
        End Set
    End Property
    <XmlIgnore()>  _
    Public Property Authstn() As TaxAuthorisation1
        Get
            ' Reading Authstn creates an empty authorisation object, which is then serialized as
            ' an Authstn element.
            If Me.objAuthstn Is Nothing Then Me.objAuthstn = New TaxAuthorisation1
            Return Me.objAuthstn
        End Get
        Set(ByVal value As TaxAuthorisation1)
            Me.objAuthstn = value
        End Set
    End Property

End Class


End Namespace
