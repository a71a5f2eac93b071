Option Strict Off
Option Explicit On

Imports System.Xml.Serialization

Namespace camt_054_001_02
<System.Serializable(), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", TypeName:="ReferredDocumentInformation3")> _
Partial Public Class ReferredDocumentInformation3

    ''' <summary>
    ''' Serialized as the Tp child element; with IsNullable False a Nothing value writes no element
    ''' at all rather than an xsi:nil one, so leaving this field Nothing is how the element is
    ''' omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Tp", GetType(ReferredDocumentType2), [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objTp As ReferredDocumentType2

    ''' <summary>
    ''' Written as text under Nb; the Nb property creates nothing on read, so the element appears
    ''' only once a non-Nothing string has been assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Nb", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", DataType:="string", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objNb As String

    ''' <summary>
    ''' DataType date makes the serializer write only the calendar part: a value holding 14:35 is
    ''' written as its date alone and read back as that day at 00:00, so any time of day kept here
    ''' is lost on a round trip.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("RltdDt", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", DataType:="date", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objRltdDt As DateTime

    ''' <summary>
    ''' XmlSerializer matches this flag to objRltdDt by the member name plus Specified: when False
    ''' the RltdDt element is skipped on write, and on read it is set True if the element was
    ''' present. Because a DateTime can't be Nothing, this flag is the only way to leave the date
    ''' out.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objRltdDtSpecified As Boolean



    ''' <summary>
    ''' XmlIgnore keeps the serializer from writing this property as a second copy of the data;
    ''' objTp is the member that is serialized, and the same split holds for every property in these
    ''' classes.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Tp() As ReferredDocumentType2
        Get
            ' First read replaces Nothing with an empty ReferredDocumentType2 and stores it, so
            ' callers can set its members in one chain; the side effect is that merely reading Tp
            ' makes an empty Tp element appear when the object is serialized.
            If objTp Is Nothing Then objTp = New ReferredDocumentType2
            Return objTp
        End Get
        Set(ByVal value As ReferredDocumentType2)
            ' Assigning Nothing is accepted and drops the element from output, but the next read
            ' of Tp creates a fresh empty object again.
            Me.objTp = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Nb() As String
        Get
            ' Unlike Tp, no object is created here, so callers get Nothing until a value is set or
            ' read from XML.
            Return objNb
        End Get
        Set(ByVal value As String)
            Me.objNb = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property RltdDt() As DateTime
        Get
            ' If the date was never set or read, this returns the clock value captured in New, not
            ' a value from XML; objRltdDtSpecified tells the two cases apart.
            Return objRltdDt
        End Get
        Set(ByVal value As DateTime)
            Me.objRltdDt = value
            ' Raising the flag here is what makes an assigned date appear in the XML; assigning
            ' objRltdDt directly leaves the flag False and the date is not written.
            Me.objRltdDtSpecified = True
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property RltdDtUtc() As DateTime
        Get
            ' ToUniversalTime treats a Local or Unspecified Kind as local time and shifts it; in a
            ' zone two hours ahead of UTC a stored 01:30 becomes 23:30 on the previous day, so the
            ' date part returned here can differ from what RltdDt reports.
            Return objRltdDt.ToUniversalTime
        End Get
        Set(ByVal value As DateTime)
            ' The value is stored as local time; for a Utc-kind 23:30 in a zone two hours ahead,
            ' the field holds 01:30 on the next day, and that later date is what gets written. An
            ' Unspecified-kind value is treated as UTC by ToLocalTime.
            Me.objRltdDt = value.ToLocalTime
            Me.objRltdDtSpecified = True
        End Set
    End Property

    ''' <summary>
    ''' XmlSerializer needs this parameterless constructor to create instances while reading.
    ''' </summary>
    Public Sub New()
        ' Seeds the date with the current local time but leaves objRltdDtSpecified False, so a new
        ' instance writes no RltdDt element; during deserialization this runs first, so when the
        ' XML has no RltdDt the field keeps the time the object was read.
        objRltdDt = DateTime.Now
    End Sub

End Class

<System.Serializable(), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", TypeName:="GenericAccountIdentification1")> _
Partial Public Class GenericAccountIdentification1

    ''' <summary>
    ''' XmlSerializer writes fields in the order they are declared, so Id comes before SchmeNm and
    ''' Issr; reordering these fields changes the element order that the schema sequence expects.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Id", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", DataType:="string", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objId As String

    ''' <summary>
    ''' The GetType argument ties the SchmeNm element to AccountSchemeName1Choice for both reading
    ''' and writing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("SchmeNm", GetType(AccountSchemeName1Choice), [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objSchmeNm As AccountSchemeName1Choice

    <System.Xml.Serialization.XmlElementAttribute("Issr", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", DataType:="string", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objIssr As String



    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Id() As String
        Get
            Return objId
        End Get
        Set(ByVal value As String)
            Me.objId = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property SchmeNm() As AccountSchemeName1Choice
        Get
            ' Same lazy creation as Tp above: reading SchmeNm just to test it makes an empty
            ' SchmeNm element appear in output, whereas testing objSchmeNm for Nothing does not.
            If objSchmeNm Is Nothing Then objSchmeNm = New AccountSchemeName1Choice
            Return objSchmeNm
        End Get
        Set(ByVal value As AccountSchemeName1Choice)
            Me.objSchmeNm = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Issr() As String
        Get
            Return objIssr
        End Get
        Set(ByVal value As String)
            Me.objIssr = value
        End Set
    End Property


End Class

<System.Serializable(), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", TypeName:="ReportEntry2")> _
Partial Public Class ReportEntry2

    ''' <summary>
    ''' The fields below follow the element sequence of the ReportEntry2 schema type; each
    ''' reference-typed one is left out when Nothing and each value-typed one is gated by its
    ''' Specified flag.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("NtryRef", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", DataType:="string", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objNtryRef As String

    ''' <summary>
    ''' Left Nothing until a caller assigns it, the Amt getter runs, or an Amt element is read from
    ''' XML.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Amt", GetType(ActiveOrHistoricCurrencyAndAmount), [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objAmt As ActiveOrHistoricCurrencyAndAmount

    ''' <summary>
    ''' As an enum this always holds a value, zero by default, so the Specified flag below alone
    ''' decides whether the element is written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("CdtDbtInd", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objCdtDbtInd As CreditDebitCode

    ''' <summary>
    ''' Paired by name with objCdtDbtInd; only the CdtDbtInd setter raises it, and deserialization
    ''' sets it when the element is found.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objCdtDbtIndSpecified As Boolean


    ''' <summary>
    ''' A Boolean can't express absence, so a False here means nothing on its own:
    ''' objRvslIndSpecified separates an unset value from an explicit false, which DataType boolean
    ''' writes as the text false.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("RvslInd", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", DataType:="boolean", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objRvslInd As Boolean

    <System.Xml.Serialization.XmlIgnoreAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objRvslIndSpecified As Boolean


    <System.Xml.Serialization.XmlElementAttribute("Sts", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objSts As EntryStatus2Code

    ''' <summary>
    ''' Same pairing rule as the other Specified flags: XmlIgnore keeps the flag out of the XML,
    ''' while the serializer still checks it by name to decide whether Sts is written.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public objStsSpecified As Boolean

    ''' <summary>
    ''' Shares the DateAndDateTimeChoice type with objValDt but holds its own instance; if one
    ''' object were assigned to both properties, a change to it would show under both elements.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("BookgDt", GetType(DateAndDateTimeChoice), [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objBookgDt As DateAndDateTimeChoice

    <System.Xml.Serialization.XmlElementAttribute("ValDt", GetType(DateAndDateTimeChoice), [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objValDt As DateAndDateTimeChoice

    <System.Xml.Serialization.XmlElementAttribute("AcctSvcrRef", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", DataType:="string", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objAcctSvcrRef As String

    ''' <summary>
    ''' XmlElement on a collection member, with no XmlArray wrapper, makes the serializer write one
    ''' Avlbty element per item directly inside the entry and gather repeated Avlbty elements back
    ''' into this collection; an empty or Nothing collection writes no Avlbty element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Avlbty", GetType(CashBalanceAvailability2), [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objAvlbtyCollection As CashBalanceAvailability2Collection

    <System.Xml.Serialization.XmlElementAttribute("BkTxCd", GetType(BankTransactionCodeStructure4), [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objBkTxCd As BankTransactionCodeStructure4

    <System.Xml.Serialization.XmlElementAttribute("ComssnWvrInd", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", DataType:="boolean", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objComssnWvrInd As Boolean

    <System.Xml.Serialization.XmlIgnoreAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objComssnWvrIndSpecified As Boolean


    ''' <summary>
    ''' Holds a MessageIdentification2, whose two string fields MsgNmId and MsgId become the
    ''' children of the AddtlInfInd element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("AddtlInfInd", GetType(MessageIdentification2), [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objAddtlInfInd As MessageIdentification2

    ''' <summary>
    ''' Points to an AmountAndCurrencyExchange3, which in turn holds four
    ''' AmountAndCurrencyExchangeDetails3 fields and a collection of
    ''' AmountAndCurrencyExchangeDetails4 items; the whole subtree is written only when this field
    ''' is non-Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("AmtDtls", GetType(AmountAndCurrencyExchange3), [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objAmtDtls As AmountAndCurrencyExchange3

    ''' <summary>
    ''' Flattened like Avlbty: each ChargesInformation6 in the collection becomes its own Chrgs
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Chrgs", GetType(ChargesInformation6), [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objChrgsCollection As ChargesInformation6Collection

    <System.Xml.Serialization.XmlElementAttribute("TechInptChanl", GetType(TechnicalInputChannel1Choice), [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objTechInptChanl As TechnicalInputChannel1Choice

    ''' <summary>
    ''' Flattened into repeated Intrst elements, one per TransactionInterest2 item.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Intrst", GetType(TransactionInterest2), [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objIntrstCollection As TransactionInterest2Collection

    ''' <summary>
    ''' Flattened into repeated NtryDtls elements, one per EntryDetails1 item.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("NtryDtls", GetType(EntryDetails1), [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objNtryDtlsCollection As EntryDetails1Collection

    <System.Xml.Serialization.XmlElementAttribute("AddtlNtryInf", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", DataType:="string", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objAddtlNtryInf As String



    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property NtryRef() As String
        Get
            Return objNtryRef
        End Get
        Set(ByVal value As String)
            Me.objNtryRef = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Amt() As ActiveOrHistoricCurrencyAndAmount
        Get
            ' Reading Amt on an entry deserialized without an Amt element creates an empty amount
            ' object, and that empty Amt is written if the entry is serialized again.
            If objAmt Is Nothing Then objAmt = New ActiveOrHistoricCurrencyAndAmount
            Return objAmt
        End Get
        Set(ByVal value As ActiveOrHistoricCurrencyAndAmount)
            Me.objAmt = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CdtDbtInd() As CreditDebitCode
        Get
            ' Returns zero, the enum default, when never set; check objCdtDbtIndSpecified to know
            ' whether the value came from a caller or from XML.
            Return objCdtDbtInd
        End Get
        Set(ByVal value As CreditDebitCode)
            Me.objCdtDbtInd = value
            ' Any assignment, including the zero value, marks the indicator as present, so it will
            ' be written.
            Me.objCdtDbtIndSpecified = True
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property RvslInd() As Boolean
        Get
            Return objRvslInd
        End Get
        Set(ByVal value As Boolean)
            Me.objRvslInd = value
            ' Setting RvslInd to False still raises the flag, which writes an explicit false
            ' element rather than omitting it; only clearing objRvslIndSpecified directly leaves
            ' the element out again.
            Me.objRvslIndSpecified = True
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Sts() As EntryStatus2Code
        Get
            Return objSts
        End Get
        Set(ByVal value As EntryStatus2Code)
            Me.objSts = value
            ' Only this setter raises the flag, so code that fills objSts directly must also set
            ' objStsSpecified or the status is not written.
            Me.objStsSpecified = True
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property BookgDt() As DateAndDateTimeChoice
        Get
            ' ValDt below follows the same pattern on its own field, so reading one date never
            ' creates the other.
            If objBookgDt Is Nothing Then objBookgDt = New DateAndDateTimeChoice
            Return objBookgDt
        End Get
        Set(ByVal value As DateAndDateTimeChoice)
            Me.objBookgDt = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ValDt() As DateAndDateTimeChoice
        Get
            If objValDt Is Nothing Then objValDt = New DateAndDateTimeChoice
            Return objValDt
        End Get
        Set(ByVal value As DateAndDateTimeChoice)
            Me.objValDt = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property AcctSvcrRef() As String
        Get
            Return objAcctSvcrRef
        End Get
        Set(ByVal value As String)
            Me.objAcctSvcrRef = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property AvlbtyCollection() As CashBalanceAvailability2Collection
        Get
            ' Returns the stored instance, so items added through this getter go straight into the
            ' collection that is serialized.
            If objAvlbtyCollection Is Nothing Then objAvlbtyCollection = New CashBalanceAvailability2Collection
            Return objAvlbtyCollection
        End Get
        Set(ByVal value As CashBalanceAvailability2Collection)
            Me.objAvlbtyCollection = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property BkTxCd() As BankTransactionCodeStructure4
        Get
            If objBkTxCd Is Nothing Then objBkTxCd = New BankTransactionCodeStructure4
            Return objBkTxCd
        End Get
        Set(ByVal value As BankTransactionCodeStructure4)
            Me.objBkTxCd = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ComssnWvrInd() As Boolean
        Get
            ' Reading gives False both when ComssnWvrInd was set to False and when it was never
            ' set; objComssnWvrIndSpecified tells the cases apart.
            Return objComssnWvrInd
        End Get
        Set(ByVal value As Boolean)
            Me.objComssnWvrInd = value
            Me.objComssnWvrIndSpecified = True
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property AddtlInfInd() As MessageIdentification2
        Get
            If objAddtlInfInd Is Nothing Then objAddtlInfInd = New MessageIdentification2
            Return objAddtlInfInd
        End Get
        Set(ByVal value As MessageIdentification2)
            Me.objAddtlInfInd = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property AmtDtls() As AmountAndCurrencyExchange3
        Get
            ' A bare read creates an AmountAndCurrencyExchange3 whose own children stay Nothing
            ' until their getters run, so it writes an AmtDtls element with no children.
            If objAmtDtls Is Nothing Then objAmtDtls = New AmountAndCurrencyExchange3
            Return objAmtDtls
        End Get
        Set(ByVal value As AmountAndCurrencyExchange3)
            Me.objAmtDtls = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ChrgsCollection() As ChargesInformation6Collection
        Get
            ' Same lazy collection pattern as AvlbtyCollection, so adding through the getter is
            ' enough for the items to be serialized.
            If objChrgsCollection Is Nothing Then objChrgsCollection = New ChargesInformation6Collection
            Return objChrgsCollection
        End Get
        Set(ByVal value As ChargesInformation6Collection)
            Me.objChrgsCollection = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property TechInptChanl() As TechnicalInputChannel1Choice
        Get
            If objTechInptChanl Is Nothing Then objTechInptChanl = New TechnicalInputChannel1Choice
            Return objTechInptChanl
        End Get
        Set(ByVal value As TechnicalInputChannel1Choice)
            Me.objTechInptChanl = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IntrstCollection() As TransactionInterest2Collection
        Get
            If objIntrstCollection Is Nothing Then objIntrstCollection = New TransactionInterest2Collection
            Return objIntrstCollection
        End Get
        Set(ByVal value As TransactionInterest2Collection)
            Me.objIntrstCollection = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property NtryDtlsCollection() As EntryDetails1Collection
        Get
            If objNtryDtlsCollection Is Nothing Then objNtryDtlsCollection = New EntryDetails1Collection
            Return objNtryDtlsCollection
        End Get
        Set(ByVal value As EntryDetails1Collection)
            ' Replacing the collection swaps the whole set of NtryDtls elements at once; items in
            ' the earlier instance are no longer part of this entry.
            Me.objNtryDtlsCollection = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property AddtlNtryInf() As String
        Get
            Return objAddtlNtryInf
        End Get
        Set(ByVal value As String)
            Me.objAddtlNtryInf = value
        End Set
    End Property


End Class

<System.Serializable(), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", TypeName:="AmountAndCurrencyExchangeDetails3")> _
Partial Public Class AmountAndCurrencyExchangeDetails3

    ''' <summary>
    ''' Pairs an amount with a currency exchange; both are reference types, so each is written only
    ''' when non-Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Amt", GetType(ActiveOrHistoricCurrencyAndAmount), [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objAmt As ActiveOrHistoricCurrencyAndAmount

    <System.Xml.Serialization.XmlElementAttribute("CcyXchg", GetType(CurrencyExchange5), [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objCcyXchg As CurrencyExchange5



    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Amt() As ActiveOrHistoricCurrencyAndAmount
        Get
            ' Reading InstdAmt on an AmountAndCurrencyExchange3 and then Amt here creates two
            ' levels of objects, and both levels are written as elements.
            If objAmt Is Nothing Then objAmt = New ActiveOrHistoricCurrencyAndAmount
            Return objAmt
        End Get
        Set(ByVal value As ActiveOrHistoricCurrencyAndAmount)
            Me.objAmt = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CcyXchg() As CurrencyExchange5
        Get
            ' Reading CcyXchg to find out whether an exchange exists creates one; testing
            ' objCcyXchg for Nothing does not.
            If objCcyXchg Is Nothing Then objCcyXchg = New CurrencyExchange5
            Return objCcyXchg
        End Get
        Set(ByVal value As CurrencyExchange5)
            Me.objCcyXchg = value
        End Set
    End Property


End Class

<System.Serializable(), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", TypeName:="MessageIdentification2")> _
Partial Public Class MessageIdentification2

    ''' <summary>
    ''' Each string is written only when not Nothing, MsgNmId before MsgId as declared.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("MsgNmId", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", DataType:="string", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objMsgNmId As String

    <System.Xml.Serialization.XmlElementAttribute("MsgId", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", DataType:="string", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objMsgId As String



    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property MsgNmId() As String
        Get
            Return objMsgNmId
        End Get
        Set(ByVal value As String)
            Me.objMsgNmId = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property MsgId() As String
        Get
            Return objMsgId
        End Get
        Set(ByVal value As String)
            Me.objMsgId = value
        End Set
    End Property


End Class

<System.Serializable(), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", TypeName:="ClearingSystemIdentification2Choice")> _
Partial Public Class ClearingSystemIdentification2Choice

    ''' <summary>
    ''' Each of Cd and Prtry is written when non-Nothing, Cd first; no code here links the two, so
    ''' which ones appear depends solely on what the caller sets.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Cd", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", DataType:="string", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objCd As String

    <System.Xml.Serialization.XmlElementAttribute("Prtry", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", DataType:="string", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objPrtry As String



    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Cd() As String
        Get
            Return objCd
        End Get
        Set(ByVal value As String)
            Me.objCd = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Prtry() As String
        Get
            Return objPrtry
        End Get
        Set(ByVal value As String)
            Me.objPrtry = value
        End Set
    End Property


End Class

<System.Serializable(), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", TypeName:="AmountAndCurrencyExchange3")> _
Partial Public Class AmountAndCurrencyExchange3

    ''' <summary>
    ''' The four fields share the type AmountAndCurrencyExchangeDetails3 but map to distinct
    ''' elements by name, so the element name, not the type, tells a reader which amount a value is.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("InstdAmt", GetType(AmountAndCurrencyExchangeDetails3), [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objInstdAmt As AmountAndCurrencyExchangeDetails3

    <System.Xml.Serialization.XmlElementAttribute("TxAmt", GetType(AmountAndCurrencyExchangeDetails3), [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objTxAmt As AmountAndCurrencyExchangeDetails3

    <System.Xml.Serialization.XmlElementAttribute("CntrValAmt", GetType(AmountAndCurrencyExchangeDetails3), [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objCntrValAmt As AmountAndCurrencyExchangeDetails3

    <System.Xml.Serialization.XmlElementAttribute("AnncdPstngAmt", GetType(AmountAndCurrencyExchangeDetails3), [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objAnncdPstngAmt As AmountAndCurrencyExchangeDetails3

    ''' <summary>
    ''' Unlike the four single amounts, PrtryAmt repeats: each AmountAndCurrencyExchangeDetails4 in
    ''' the collection becomes its own PrtryAmt element, written after the four single ones.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("PrtryAmt", GetType(AmountAndCurrencyExchangeDetails4), [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objPrtryAmtCollection As AmountAndCurrencyExchangeDetails4Collection



    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property InstdAmt() As AmountAndCurrencyExchangeDetails3
        Get
            ' Each getter creates its own detail object, so InstdAmt and TxAmt never share an
            ' instance unless a caller assigns the same object to both.
            If objInstdAmt Is Nothing Then objInstdAmt = New AmountAndCurrencyExchangeDetails3
            Return objInstdAmt
        End Get
        Set(ByVal value As AmountAndCurrencyExchangeDetails3)
            Me.objInstdAmt = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property TxAmt() As AmountAndCurrencyExchangeDetails3
        Get
            If objTxAmt Is Nothing Then objTxAmt = New AmountAndCurrencyExchangeDetails3
            Return objTxAmt
        End Get
        Set(ByVal value As AmountAndCurrencyExchangeDetails3)
            Me.objTxAmt = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CntrValAmt() As AmountAndCurrencyExchangeDetails3
        Get
            If objCntrValAmt Is Nothing Then objCntrValAmt = New AmountAndCurrencyExchangeDetails3
            Return objCntrValAmt
        End Get
        Set(ByVal value As AmountAndCurrencyExchangeDetails3)
            Me.objCntrValAmt = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property AnncdPstngAmt() As AmountAndCurrencyExchangeDetails3
        Get
            ' Reading AnncdPstngAmt just to test it adds an empty AnncdPstngAmt element to the
            ' output.
            If objAnncdPstngAmt Is Nothing Then objAnncdPstngAmt = New AmountAndCurrencyExchangeDetails3
            Return objAnncdPstngAmt
        End Get
        Set(ByVal value As AmountAndCurrencyExchangeDetails3)
            Me.objAnncdPstngAmt = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property PrtryAmtCollection() As AmountAndCurrencyExchangeDetails4Collection
        Get
            ' Created on first read; items added through it are written as PrtryAmt elements in
            ' the collection's own order.
            If objPrtryAmtCollection Is Nothing Then objPrtryAmtCollection = New AmountAndCurrencyExchangeDetails4Collection
            Return objPrtryAmtCollection
        End Get
        Set(ByVal value As AmountAndCurrencyExchangeDetails4Collection)
            ' Assigning Nothing removes every PrtryAmt element from output until the getter is
            ' read again and creates an empty collection.
            Me.objPrtryAmtCollection = value
        End Set
    End Property


End Class

End Namespace
