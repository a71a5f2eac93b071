' Defines XML-serializable classes for the ISO 20022 pain.008.001.02 direct debit initiation
' message: a payment information block, remittance amounts, a referred-document type choice, a
' document adjustment and a date period. Each class keeps its data in public fields whose
' attributes give the XmlSerializer mapping (element name, namespace, qualified form, schema data
' type), while matching public properties marked XmlIgnore give callers a simpler surface that the
' serializer skips. Setters of optional simple values also raise a Boolean Specified flag. Getters
' of child objects and collections create an empty instance on first read, so nested structures
' can be filled without null checks.
Imports System.Xml.Serialization


Namespace SDD
''' <summary>
''' Maps PaymentInstructionInformation4, one batch of direct debit entries under one creditor, with
''' its identifier, count, control sum, requested collection date, creditor parties and accounts,
''' charge details and the transaction list. The EditorBrowsable Advanced marks on the raw fields
''' can hide them from code completion in some editors, which steers callers toward the properties
''' further down.
''' </summary>
<System.Serializable(), _
System.Xml.Serialization.XmlTypeAttribute(TypeName:="PaymentInstructionInformation4", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public Class PaymentInstructionInformation4

    ''' <summary>
    ''' IsNullable False means a Nothing value leaves the PmtInfId element out instead of writing an
    ''' xsi:nil element. An empty string still produces an empty PmtInfId element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="PmtInfId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public strPmtInfId As String

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="PmtMtd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objPmtMtd As PaymentMethod2Code

    ''' <summary>
    ''' Raised by the PmtMtd property setter; nothing in this class lowers it again.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public blnPmtMtdSpecified As Boolean

    ''' <summary>
    ''' XmlSerializer pairs a member named X with a Boolean member named XSpecified. While
    ''' blnBtchBookgSpecified is False the BtchBookg element is left out on writing, and reading
    ''' sets it True when the element is present.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="BtchBookg", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="boolean", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public blnBtchBookg As Boolean

    ''' <summary>
    ''' The BtchBookg setter raises this flag, so assigning False still writes a BtchBookg element
    ''' containing false rather than omitting it.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public blnBtchBookgSpecified As Boolean

    ''' <summary>
    ''' The transaction count is kept as text (DataType string). Nothing here derives it from the
    ''' number of entries in objDrctDbtTxInfCollection or compares it with that number.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="NbOfTxs", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public strNbOfTxs As String

    ''' <summary>
    ''' Decimal keeps the sum exact, so 10.10 plus 20.20 stays 30.30 with no binary rounding. As a
    ''' value type it can never be Nothing, so whether it appears depends on the Specified flag
    ''' below.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="CtrlSum", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public decCtrlSum As Decimal

    ''' <summary>
    ''' Backing store shared with decCtrlSumSpecified; the CtrlSum setter raises it.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public blnCtrlSumSpecified As Boolean

    ''' <summary>
    ''' Named after the decCtrlSum field so the serializer's XSpecified convention finds it. It
    ''' reads and writes blnCtrlSumSpecified directly, so the two names always report the same
    ''' state.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Property decCtrlSumSpecified() As Boolean
        Get
            Return Me.blnCtrlSumSpecified
        End Get
        Set(ByVal Value As Boolean)
            Me.blnCtrlSumSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' With IsNullable False, Nothing omits the PmtTpInf element. The PmtTpInf property getter
    ''' replaces Nothing with a new instance, though, so even a read through the property makes an
    ''' element (possibly empty) appear in later output.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute([Type]:=GetType(PaymentTypeInformation20), ElementName:="PmtTpInf", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objPmtTpInf As PaymentTypeInformation20

    ''' <summary>
    ''' DataType date makes the serializer write only the calendar date, in yyyy-MM-dd form. Any
    ''' time of day, including the one set in New, is dropped.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="ReqdColltnDt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="date", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public dtReqdColltnDt As Date

    ''' <summary>
    ''' Raised by both the ReqdColltnDt and ReqdColltnDtUtc setters.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public blnReqdColltnDtSpecified As Boolean

    <System.Xml.Serialization.XmlElementAttribute([Type]:=GetType(PartyIdentification32), ElementName:="Cdtr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objCdtr As PartyIdentification32

    ''' <summary>
    ''' CashAccount16 is reused for the creditor account, the creditor agent account and the charges
    ''' account; only the element name tells them apart.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute([Type]:=GetType(CashAccount16), ElementName:="CdtrAcct", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objCdtrAcct As CashAccount16

    ''' <summary>
    ''' The same agent type also serves ChrgsAcctAgt below, again told apart only by element name.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute([Type]:=GetType(BranchAndFinancialInstitutionIdentification4), ElementName:="CdtrAgt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objCdtrAgt As BranchAndFinancialInstitutionIdentification4

    <System.Xml.Serialization.XmlElementAttribute([Type]:=GetType(CashAccount16), ElementName:="CdtrAgtAcct", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objCdtrAgtAcct As CashAccount16

    <System.Xml.Serialization.XmlElementAttribute([Type]:=GetType(PartyIdentification32), ElementName:="UltmtCdtr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objUltmtCdtr As PartyIdentification32

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="ChrgBr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objChrgBr As ChargeBearerType1Code

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public blnChrgBrSpecified As Boolean

    ''' <summary>
    ''' Named for the objChrgBr field so the XSpecified convention applies; it reads and writes
    ''' blnChrgBrSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Property objChrgBrSpecified() As Boolean
        Get
            Return Me.blnChrgBrSpecified
        End Get
        Set(ByVal Value As Boolean)
            Me.blnChrgBrSpecified = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute([Type]:=GetType(CashAccount16), ElementName:="ChrgsAcct", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objChrgsAcct As CashAccount16

    <System.Xml.Serialization.XmlElementAttribute([Type]:=GetType(BranchAndFinancialInstitutionIdentification4), ElementName:="ChrgsAcctAgt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objChrgsAcctAgt As BranchAndFinancialInstitutionIdentification4

    ''' <summary>
    ''' Uses PartyIdentification32, the same type as Cdtr and UltmtCdtr, written under its own
    ''' element name.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute([Type]:=GetType(PartyIdentification32), ElementName:="CdtrSchmeId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objCdtrSchmeId As PartyIdentification32

    ''' <summary>
    ''' XmlElement on a collection field writes each DirectDebitTransactionInformation9 item as a
    ''' sibling DrctDbtTxInf element directly inside this block, with no wrapping element. An empty
    ''' collection writes nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute([Type]:=GetType(DirectDebitTransactionInformation9), ElementName:="DrctDbtTxInf", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objDrctDbtTxInfCollection As DirectDebitTransactionInformation9Collection

    ''' <summary>
    ''' String properties need no Specified flag, because a Nothing value already keeps the element
    ''' out of the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property PmtInfId() As String
        Get
            Return Me.strPmtInfId
        End Get
        Set(ByVal Value As String)
            Me.strPmtInfId = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property PmtMtd() As PaymentMethod2Code
        Get
            Return Me.objPmtMtd
        End Get
        Set(ByVal Value As PaymentMethod2Code)
            Me.objPmtMtd = Value
            ' The flag is raised on every assignment, so even assigning the type's default value
            ' marks the method as set.
            Me.blnPmtMtdSpecified = True
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property BtchBookg() As Boolean
        Get
            Return Me.blnBtchBookg
        End Get
        Set(ByVal Value As Boolean)
            Me.blnBtchBookg = Value
            ' After this, BtchBookg is written whatever value was assigned.
            Me.blnBtchBookgSpecified = True
        End Set
    End Property

    ''' <summary>
    ''' Plain pass-through: a count assigned here is not checked against anything.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property NbOfTxs() As String
        Get
            Return Me.strNbOfTxs
        End Get
        Set(ByVal Value As String)
            Me.strNbOfTxs = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CtrlSum() As Decimal
        Get
            Return Me.decCtrlSum
        End Get
        Set(ByVal Value As Decimal)
            Me.decCtrlSum = Value
            ' A zero sum assigned here counts as specified and is written as 0 rather than left
            ' out.
            Me.blnCtrlSumSpecified = True
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property PmtTpInf() As PaymentTypeInformation20
        Get
            ' Lazy creation lets callers write PmtTpInf.member = value with no null check. The new
            ' instance is stored, so later reads return the same object.
            If (Me.objPmtTpInf Is Nothing) Then
                Me.objPmtTpInf = New PaymentTypeInformation20
            End If
            Return Me.objPmtTpInf
        End Get
        Set(ByVal Value As PaymentTypeInformation20)
            Me.objPmtTpInf = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ReqdColltnDt() As Date
        Get
            Return Me.dtReqdColltnDt
        End Get
        Set(ByVal Value As Date)
            Me.dtReqdColltnDt = Value
            ' Only this flag and the stored value change; the current time seeded by New is simply
            ' replaced.
            Me.blnReqdColltnDtSpecified = True
        End Set
    End Property

    ''' <summary>
    ''' A UTC view over the same stored local value: the getter converts with ToUniversalTime and
    ''' the setter converts back with ToLocalTime. In a UTC+2 zone, assigning 23:30 UTC stores 01:30
    ''' local time on the following day. Because the element is date-only, the written date moves
    ''' forward one day.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ReqdColltnDtUtc() As Date
        Get
            ' ToUniversalTime treats a stored value whose Kind is Unspecified as local time.
            Return Me.dtReqdColltnDt.ToUniversalTime
        End Get
        Set(ByVal Value As Date)
            ' ToLocalTime treats an incoming value whose Kind is Unspecified as UTC, so a plain
            ' local value passed here is shifted by the zone offset.
            Me.dtReqdColltnDt = Value.ToLocalTime
            Me.blnReqdColltnDtSpecified = True
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Cdtr() As PartyIdentification32
        Get
            ' Same create-on-read rule as PmtTpInf: reading Cdtr leaves an empty Cdtr element in
            ' the output unless real data is set afterwards.
            If (Me.objCdtr Is Nothing) Then
                Me.objCdtr = New PartyIdentification32
            End If
            Return Me.objCdtr
        End Get
        Set(ByVal Value As PartyIdentification32)
            Me.objCdtr = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CdtrAcct() As CashAccount16
        Get
            ' Assigning Nothing through the setter clears the account, but the next read creates a
            ' new empty one.
            If (Me.objCdtrAcct Is Nothing) Then
                Me.objCdtrAcct = New CashAccount16
            End If
            Return Me.objCdtrAcct
        End Get
        Set(ByVal Value As CashAccount16)
            Me.objCdtrAcct = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CdtrAgt() As BranchAndFinancialInstitutionIdentification4
        Get
            ' The created agent is stored in objCdtrAgt, which the serializer writes as CdtrAgt.
            If (Me.objCdtrAgt Is Nothing) Then
                Me.objCdtrAgt = New BranchAndFinancialInstitutionIdentification4
            End If
            Return Me.objCdtrAgt
        End Get
        Set(ByVal Value As BranchAndFinancialInstitutionIdentification4)
            Me.objCdtrAgt = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CdtrAgtAcct() As CashAccount16
        Get
            If (Me.objCdtrAgtAcct Is Nothing) Then
                Me.objCdtrAgtAcct = New CashAccount16
            End If
            Return Me.objCdtrAgtAcct
        End Get
        Set(ByVal Value As CashAccount16)
            Me.objCdtrAgtAcct = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property UltmtCdtr() As PartyIdentification32
        Get
            ' Reading UltmtCdtr only to test for data creates the element; compare objUltmtCdtr
            ' with Nothing instead to avoid that.
            If (Me.objUltmtCdtr Is Nothing) Then
                Me.objUltmtCdtr = New PartyIdentification32
            End If
            Return Me.objUltmtCdtr
        End Get
        Set(ByVal Value As PartyIdentification32)
            Me.objUltmtCdtr = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ChrgBr() As ChargeBearerType1Code
        Get
            ' Returns the stored code even when the flag is False, so the value read here may not
            ' be written.
            Return Me.objChrgBr
        End Get
        Set(ByVal Value As ChargeBearerType1Code)
            Me.objChrgBr = Value
            ' The serializer sees this flag through the objChrgBrSpecified property defined above.
            Me.blnChrgBrSpecified = True
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ChrgsAcct() As CashAccount16
        Get
            ' Same create-on-read behaviour as the creditor account, here for the charges account.
            If (Me.objChrgsAcct Is Nothing) Then
                Me.objChrgsAcct = New CashAccount16
            End If
            Return Me.objChrgsAcct
        End Get
        Set(ByVal Value As CashAccount16)
            Me.objChrgsAcct = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ChrgsAcctAgt() As BranchAndFinancialInstitutionIdentification4
        Get
            ' The created agent is written under ChrgsAcctAgt.
            If (Me.objChrgsAcctAgt Is Nothing) Then
                Me.objChrgsAcctAgt = New BranchAndFinancialInstitutionIdentification4
            End If
            Return Me.objChrgsAcctAgt
        End Get
        Set(ByVal Value As BranchAndFinancialInstitutionIdentification4)
            Me.objChrgsAcctAgt = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CdtrSchmeId() As PartyIdentification32
        Get
            ' Reading CdtrSchmeId through the property creates the element, just as it does for
            ' Cdtr.
            If (Me.objCdtrSchmeId Is Nothing) Then
                Me.objCdtrSchmeId = New PartyIdentification32
            End If
            Return Me.objCdtrSchmeId
        End Get
        Set(ByVal Value As PartyIdentification32)
            Me.objCdtrSchmeId = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property DrctDbtTxInfCollection() As DirectDebitTransactionInformation9Collection
        Get
            ' Created empty on first read so callers can add entries directly. An empty collection
            ' emits no DrctDbtTxInf elements, so this creation does not change the output by
            ' itself.
            If (Me.objDrctDbtTxInfCollection Is Nothing) Then
                Me.objDrctDbtTxInfCollection = New DirectDebitTransactionInformation9Collection
            End If
            Return Me.objDrctDbtTxInfCollection
        End Get
        Set(ByVal Value As DirectDebitTransactionInformation9Collection)
            Me.objDrctDbtTxInfCollection = Value
        End Set
    End Property

    ''' <summary>
    ''' Only the date gets a default; every child object and the collection start as Nothing and are
    ''' created by their getters.
    ''' </summary>
    Public Sub New()
        MyBase.New
        ' Seeds the date with the current local date and time instead of Date.MinValue.
        ' blnReqdColltnDtSpecified stays False, so only a setter call marks the date as set.
        Me.dtReqdColltnDt = System.DateTime.Now
    End Sub
End Class

''' <summary>
''' Maps RemittanceAmount1, the amounts attached to a remitted document: due, discount applied,
''' credit note, tax and remitted amounts, each an ActiveOrHistoricCurrencyAndAmount child, plus any
''' number of adjustment entries. It has no Specified flags; each child is present exactly when its
''' field is not Nothing.
''' </summary>
<System.Serializable(), _
System.Xml.Serialization.XmlTypeAttribute(TypeName:="RemittanceAmount1", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public Class RemittanceAmount1

    <System.Xml.Serialization.XmlElementAttribute([Type]:=GetType(ActiveOrHistoricCurrencyAndAmount), ElementName:="DuePyblAmt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objDuePyblAmt As ActiveOrHistoricCurrencyAndAmount

    <System.Xml.Serialization.XmlElementAttribute([Type]:=GetType(ActiveOrHistoricCurrencyAndAmount), ElementName:="DscntApldAmt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objDscntApldAmt As ActiveOrHistoricCurrencyAndAmount

    <System.Xml.Serialization.XmlElementAttribute([Type]:=GetType(ActiveOrHistoricCurrencyAndAmount), ElementName:="CdtNoteAmt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objCdtNoteAmt As ActiveOrHistoricCurrencyAndAmount

    <System.Xml.Serialization.XmlElementAttribute([Type]:=GetType(ActiveOrHistoricCurrencyAndAmount), ElementName:="TaxAmt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objTaxAmt As ActiveOrHistoricCurrencyAndAmount

    ''' <summary>
    ''' Written as repeated AdjstmntAmtAndRsn elements, one per DocumentAdjustment1 item, with no
    ''' wrapper element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute([Type]:=GetType(DocumentAdjustment1), ElementName:="AdjstmntAmtAndRsn", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objAdjstmntAmtAndRsnCollection As DocumentAdjustment1Collection

    <System.Xml.Serialization.XmlElementAttribute([Type]:=GetType(ActiveOrHistoricCurrencyAndAmount), ElementName:="RmtdAmt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objRmtdAmt As ActiveOrHistoricCurrencyAndAmount

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property DuePyblAmt() As ActiveOrHistoricCurrencyAndAmount
        Get
            ' Reading DuePyblAmt to inspect it stores a new empty amount, which then shows up as
            ' an empty DuePyblAmt element in later output.
            If (Me.objDuePyblAmt Is Nothing) Then
                Me.objDuePyblAmt = New ActiveOrHistoricCurrencyAndAmount
            End If
            Return Me.objDuePyblAmt
        End Get
        Set(ByVal Value As ActiveOrHistoricCurrencyAndAmount)
            Me.objDuePyblAmt = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property DscntApldAmt() As ActiveOrHistoricCurrencyAndAmount
        Get
            ' The same create-on-read rule applies to the discount amount.
            If (Me.objDscntApldAmt Is Nothing) Then
                Me.objDscntApldAmt = New ActiveOrHistoricCurrencyAndAmount
            End If
            Return Me.objDscntApldAmt
        End Get
        Set(ByVal Value As ActiveOrHistoricCurrencyAndAmount)
            Me.objDscntApldAmt = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CdtNoteAmt() As ActiveOrHistoricCurrencyAndAmount
        Get
            ' The same create-on-read rule applies to the credit note amount.
            If (Me.objCdtNoteAmt Is Nothing) Then
                Me.objCdtNoteAmt = New ActiveOrHistoricCurrencyAndAmount
            End If
            Return Me.objCdtNoteAmt
        End Get
        Set(ByVal Value As ActiveOrHistoricCurrencyAndAmount)
            Me.objCdtNoteAmt = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property TaxAmt() As ActiveOrHistoricCurrencyAndAmount
        Get
            ' The same create-on-read rule applies to the tax amount.
            If (Me.objTaxAmt Is Nothing) Then
                Me.objTaxAmt = New ActiveOrHistoricCurrencyAndAmount
            End If
            Return Me.objTaxAmt
        End Get
        Set(ByVal Value As ActiveOrHistoricCurrencyAndAmount)
            Me.objTaxAmt = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property AdjstmntAmtAndRsnCollection() As DocumentAdjustment1Collection
        Get
            ' Created empty on first read; items added to the returned collection are serialized
            ' because the same object is kept in the field.
            If (Me.objAdjstmntAmtAndRsnCollection Is Nothing) Then
                Me.objAdjstmntAmtAndRsnCollection = New DocumentAdjustment1Collection
            End If
            Return Me.objAdjstmntAmtAndRsnCollection
        End Get
        Set(ByVal Value As DocumentAdjustment1Collection)
            Me.objAdjstmntAmtAndRsnCollection = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property RmtdAmt() As ActiveOrHistoricCurrencyAndAmount
        Get
            ' The same create-on-read rule applies to the remitted amount.
            If (Me.objRmtdAmt Is Nothing) Then
                Me.objRmtdAmt = New ActiveOrHistoricCurrencyAndAmount
            End If
            Return Me.objRmtdAmt
        End Get
        Set(ByVal Value As ActiveOrHistoricCurrencyAndAmount)
            Me.objRmtdAmt = Value
        End Set
    End Property

    ''' <summary>
    ''' Nothing is pre-filled, so a new instance serializes to an element with no children until
    ''' something is set or read.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
End Class

''' <summary>
''' Maps a choice between a code, Cd, and proprietary text, Prtry. Cd is written only while
''' blnCdSpecified is True and Prtry only while it is not Nothing, so which alternative appears
''' depends on which one the caller sets.
''' </summary>
<System.Serializable(), _
System.Xml.Serialization.XmlTypeAttribute(TypeName:="ReferredDocumentType1Choice", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public Class ReferredDocumentType1Choice

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objCd As DocumentType5Code

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public blnCdSpecified As Boolean

    ''' <summary>
    ''' Named for the objCd field so the serializer's Specified convention applies; it reads and
    ''' writes blnCdSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Property objCdSpecified() As Boolean
        Get
            Return Me.blnCdSpecified
        End Get
        Set(ByVal Value As Boolean)
            Me.blnCdSpecified = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Prtry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public strPrtry As String

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Cd() As DocumentType5Code
        Get
            Return Me.objCd
        End Get
        Set(ByVal Value As DocumentType5Code)
            Me.objCd = Value
            ' Setting Cd is the only step in this class that marks the code alternative as
            ' present.
            Me.blnCdSpecified = True
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Prtry() As String
        Get
            Return Me.strPrtry
        End Get
        Set(ByVal Value As String)
            ' Assigning Nothing removes the Prtry alternative from the output.
            Me.strPrtry = Value
        End Set
    End Property

    Public Sub New()
        MyBase.New
    End Sub
End Class

''' <summary>
''' Maps one adjustment entry: an amount, an optional credit/debit indicator, a reason and extra
''' text. RemittanceAmount1 keeps a list of these.
''' </summary>
<System.Serializable(), _
System.Xml.Serialization.XmlTypeAttribute(TypeName:="DocumentAdjustment1", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public Class DocumentAdjustment1

    <System.Xml.Serialization.XmlElementAttribute([Type]:=GetType(ActiveOrHistoricCurrencyAndAmount), ElementName:="Amt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objAmt As ActiveOrHistoricCurrencyAndAmount

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="CdtDbtInd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objCdtDbtInd As CreditDebitCode

    ''' <summary>
    ''' Here the flag itself already carries the field name plus Specified, so no wrapper property
    ''' is needed, unlike decCtrlSumSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objCdtDbtIndSpecified As Boolean

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Rsn", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public strRsn As String

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="AddtlInf", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public strAddtlInf As String

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Amt() As ActiveOrHistoricCurrencyAndAmount
        Get
            ' Create-on-read, as for the amounts in RemittanceAmount1.
            If (Me.objAmt Is Nothing) Then
                Me.objAmt = New ActiveOrHistoricCurrencyAndAmount
            End If
            Return Me.objAmt
        End Get
        Set(ByVal Value As ActiveOrHistoricCurrencyAndAmount)
            Me.objAmt = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CdtDbtInd() As CreditDebitCode
        Get
            Return Me.objCdtDbtInd
        End Get
        Set(ByVal Value As CreditDebitCode)
            Me.objCdtDbtInd = Value
            ' Raised on every assignment, so the indicator is written once any value has been set.
            Me.objCdtDbtIndSpecified = True
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Rsn() As String
        Get
            Return Me.strRsn
        End Get
        Set(ByVal Value As String)
            ' Reason text is passed through unchanged; Nothing omits the Rsn element.
            Me.strRsn = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property AddtlInf() As String
        Get
            Return Me.strAddtlInf
        End Get
        Set(ByVal Value As String)
            Me.strAddtlInf = Value
        End Set
    End Property

    Public Sub New()
        MyBase.New
    End Sub
End Class

''' <summary>
''' Maps a period with a from date and a to date. Each date is optional and can be read or set in
''' local or UTC form.
''' </summary>
<System.Serializable(), _
System.Xml.Serialization.XmlTypeAttribute(TypeName:="DatePeriodDetails", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public Class DatePeriodDetails

    ''' <summary>
    ''' Date-only on the wire, so only the calendar day of the stored local value is written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="FrDt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="date", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objFrDt As Date

    ''' <summary>
    ''' Matches the objFrDt name, so the serializer writes FrDt only while this is True.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objFrDtSpecified As Boolean

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="ToDt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="date", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objToDt As Date

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objToDtSpecified As Boolean

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property FrDt() As Date
        Get
            Return Me.objFrDt
        End Get
        Set(ByVal Value As Date)
            Me.objFrDt = Value
            ' Both FrDt and FrDtUtc raise this flag, so either setter marks the start date as
            ' present.
            Me.objFrDtSpecified = True
        End Set
    End Property

    ''' <summary>
    ''' Uses the same conversions as ReqdColltnDtUtc. In a UTC-5 zone, assigning 02:00 UTC stores
    ''' 21:00 local time on the previous day, so the written FrDt moves back one day.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property FrDtUtc() As Date
        Get
            Return Me.objFrDt.ToUniversalTime
        End Get
        Set(ByVal Value As Date)
            Me.objFrDt = Value.ToLocalTime
            Me.objFrDtSpecified = True
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ToDt() As Date
        Get
            Return Me.objToDt
        End Get
        Set(ByVal Value As Date)
            Me.objToDt = Value
            ' Both ToDt and ToDtUtc raise this flag; no check links ToDt to FrDt.
            Me.objToDtSpecified = True
        End Set
    End Property

    ''' <summary>
    ''' The getter converts the stored local value with ToUniversalTime; the setter converts the
    ''' input with ToLocalTime before storing it.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ToDtUtc() As Date
        Get
            Return Me.objToDt.ToUniversalTime
        End Get
        Set(ByVal Value As Date)
            Me.objToDt = Value.ToLocalTime
            Me.objToDtSpecified = True
        End Set
    End Property

    ''' <summary>
    ''' Both dates start at the current local time, but their Specified flags stay False, so a new
    ''' period writes neither FrDt nor ToDt until a setter runs.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.objFrDt = System.DateTime.Now
        Me.objToDt = System.DateTime.Now
    End Sub
End Class
End Namespace
