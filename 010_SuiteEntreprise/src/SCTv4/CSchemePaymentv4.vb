' Maps part of a pain.001.001.03 credit-transfer message onto classes that XmlSerializer can read
' and write, with one class per XML type, each bound to that namespace. Every class keeps its data
' in public obj-prefixed fields, and those fields carry the element attributes. The like-named
' properties are marked XmlIgnore and serve only code that builds or reads the object graph.
' Reference-typed properties create an empty child on first get, so callers can chain through them
' without null checks. Value-typed members such as codes and dates are paired with a Specified
' flag that only the property setters raise, and the serializer leaves such an element out while
' its flag is False.
Imports System.Xml.Serialization
Namespace SCTv4
''' <summary>
''' One transaction of a credit-transfer message; XmlType supplies the schema type name and
''' namespace used when this class appears nested in another element. No Order values are set on the
''' fields, so the element sequence follows the order in which reflection returns them, which in
''' practice is declaration order. Inserting or moving a field therefore changes the emitted
''' sequence.
''' </summary>
<Serializable(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlType(TypeName:="CreditTransferTransactionInformation10", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
Public Class CreditTransferTransactionInformation10
    ''' <summary>
    ''' The serializer writes this field as the qualified PmtId element. IsNullable False means a
    ''' Nothing value is skipped entirely rather than written with xsi:nil, so an unset field simply
    ''' drops the element. EditorBrowsable Advanced keeps the obj fields out of default editor
    ''' completion lists, which steers callers to the property instead.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("PmtId", GetType(PaymentIdentification1), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objPmtId As PaymentIdentification1

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("PmtTpInf", GetType(PaymentTypeInformation19), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objPmtTpInf As PaymentTypeInformation19
    ''' <summary>
    ''' Only the wrapping Amt element is defined here; its inner content is whatever
    ''' AmountType3Choice serializes to.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("Amt", GetType(AmountType3Choice), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objAmt As AmountType3Choice
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("XchgRateInf", GetType(ExchangeRateInformation1), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objXchgRateInf As ExchangeRateInformation1
    ''' <summary>
    ''' No lazy creation exists for this member, and it has a Specified companion, so its presence
    ''' in the XML is controlled by objChrgBrSpecified rather than by IsNullable.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("ChrgBr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objChrgBr As ChargeBearerType1Code
    ''' <summary>
    ''' XmlSerializer pairs a public Boolean named after a member plus Specified with that member:
    ''' while False, objChrgBr is not written, and when reading, the serializer sets it True if the
    ''' element is found. Assigning objChrgBr directly leaves this flag False, so the value would
    ''' not appear; the ChrgBr setter raises it.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public objChrgBrSpecified As Boolean
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("ChqInstr", GetType(Cheque6), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objChqInstr As Cheque6
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("UltmtDbtr", GetType(PartyIdentification32), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objUltmtDbtr As PartyIdentification32
    ''' <summary>
    ''' The three intermediary agents and their accounts are six independent fields with no link
    ''' between them. Setting IntrmyAgt2 neither requires nor creates IntrmyAgt1, so any rule about
    ''' which agents must be present together is left to the caller.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("IntrmyAgt1", GetType(BranchAndFinancialInstitutionIdentification4), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objIntrmyAgt1 As BranchAndFinancialInstitutionIdentification4
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("IntrmyAgt1Acct", GetType(CashAccount16), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objIntrmyAgt1Acct As CashAccount16
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("IntrmyAgt2", GetType(BranchAndFinancialInstitutionIdentification4), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objIntrmyAgt2 As BranchAndFinancialInstitutionIdentification4
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("IntrmyAgt2Acct", GetType(CashAccount16), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objIntrmyAgt2Acct As CashAccount16
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("IntrmyAgt3", GetType(BranchAndFinancialInstitutionIdentification4), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objIntrmyAgt3 As BranchAndFinancialInstitutionIdentification4
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("IntrmyAgt3Acct", GetType(CashAccount16), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objIntrmyAgt3Acct As CashAccount16
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("CdtrAgt", GetType(BranchAndFinancialInstitutionIdentification4), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objCdtrAgt As BranchAndFinancialInstitutionIdentification4
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("CdtrAgtAcct", GetType(CashAccount16), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objCdtrAgtAcct As CashAccount16
    ''' <summary>
    ''' Nothing in this class requires Cdtr or CdtrAcct to be filled before serialization; an unset
    ''' one is simply omitted like any optional part.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("Cdtr", GetType(PartyIdentification32), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objCdtr As PartyIdentification32
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("CdtrAcct", GetType(CashAccount16), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objCdtrAcct As CashAccount16
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("UltmtCdtr", GetType(PartyIdentification32), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objUltmtCdtr As PartyIdentification32
    ''' <summary>
    ''' XmlElementAttribute on a collection field makes the serializer flatten it. Each
    ''' InstructionForCreditorAgent1 item becomes its own InstrForCdtrAgt element directly under the
    ''' transaction, with no wrapper element. A non-Nothing but empty collection writes no elements
    ''' at all.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("InstrForCdtrAgt", GetType(InstructionForCreditorAgent1), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objInstrForCdtrAgtCollection As InstructionForCreditorAgent1Collection
    ''' <summary>
    ''' Plain string with no lazy default: Nothing omits the element. An empty string is not Nothing
    ''' and is written as an empty element.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("InstrForDbtrAgt", IsNullable:=False, DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objInstrForDbtrAgt As String
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("Purp", GetType(Purpose2Choice), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objPurp As Purpose2Choice
    ''' <summary>
    ''' Repeats in the same flattened way as InstrForCdtrAgt: each RegulatoryReporting3 item is
    ''' written as a separate RgltryRptg element.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("RgltryRptg", GetType(RegulatoryReporting3), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objRgltryRptgCollection As RegulatoryReporting3Collection
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("Tax", GetType(TaxInformation3), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objTax As TaxInformation3
    ''' <summary>
    ''' Each RemittanceLocation2 item becomes a separate RltdRmtInf element, with no enclosing
    ''' wrapper.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("RltdRmtInf", GetType(RemittanceLocation2), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objRltdRmtInfCollection As RemittanceLocation2Collection
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("RmtInf", GetType(RemittanceInformation5), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objRmtInf As RemittanceInformation5

    ''' <summary>
    ''' Excluded from XML so the element is not written twice. The getter lazily creates an empty
    ''' PaymentIdentification1, which lets callers assign its members without a prior New. Reading
    ''' it leaves objPmtId non-Nothing, so the serializer will then emit a PmtId element even if
    ''' nothing inside was set.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property PmtId() As PaymentIdentification1
        Get
            If (Me.objPmtId Is Nothing) Then
                Me.objPmtId = New PaymentIdentification1()
            End If
            Return Me.objPmtId
        End Get
        Set(ByVal value As PaymentIdentification1)
            ' The setter accepts Nothing, which removes the element from the output; the next read
            ' of PmtId then creates a fresh empty instance.
            Me.objPmtId = value
        End Set
    End Property

    ''' <summary>
    ''' Uses the same lazy pattern as PmtId, as does every object-typed property below. A read that
    ''' only inspects a sub-value is enough to make the element appear in the output. To test
    ''' whether a child exists without creating it, check the obj field instead.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property PmtTpInf() As PaymentTypeInformation19
        Get
            If (Me.objPmtTpInf Is Nothing) Then
                Me.objPmtTpInf = New PaymentTypeInformation19()
            End If
            Return Me.objPmtTpInf
        End Get
        Set(ByVal value As PaymentTypeInformation19)
            Me.objPmtTpInf = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Amt() As AmountType3Choice
        Get
            If (Me.objAmt Is Nothing) Then
                Me.objAmt = New AmountType3Choice()
            End If
            Return Me.objAmt
        End Get
        Set(ByVal value As AmountType3Choice)
            Me.objAmt = value
        End Set
    End Property

    ''' <summary>
    ''' Read this only when exchange-rate data is actually being set, because an accessed but empty
    ''' child is still serialized.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property XchgRateInf() As ExchangeRateInformation1
        Get
            If (Me.objXchgRateInf Is Nothing) Then
                Me.objXchgRateInf = New ExchangeRateInformation1()
            End If
            Return Me.objXchgRateInf
        End Get
        Set(ByVal value As ExchangeRateInformation1)
            Me.objXchgRateInf = value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns whatever objChrgBr holds, which is its type's default until assigned.
    ''' That default is not emitted while the Specified flag is False. Setting even the same default
    ''' value through this property raises the flag, and the element then appears.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ChrgBr() As ChargeBearerType1Code
        Get
            Return Me.objChrgBr
        End Get
        Set(ByVal value As ChargeBearerType1Code)
            Me.objChrgBr = value
            ' Raising the flag here is what makes ChrgBr serialize. This property offers no way to
            ' clear it again; to drop the element, set objChrgBrSpecified back to False.
            Me.objChrgBrSpecified = True
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ChqInstr() As Cheque6
        Get
            If (Me.objChqInstr Is Nothing) Then
                Me.objChqInstr = New Cheque6()
            End If
            Return Me.objChqInstr
        End Get
        Set(ByVal value As Cheque6)
            Me.objChqInstr = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property UltmtDbtr() As PartyIdentification32
        Get
            If (Me.objUltmtDbtr Is Nothing) Then
                Me.objUltmtDbtr = New PartyIdentification32()
            End If
            Return Me.objUltmtDbtr
        End Get
        Set(ByVal value As PartyIdentification32)
            Me.objUltmtDbtr = value
        End Set
    End Property

    ''' <summary>
    ''' Each agent field gets its own new BranchAndFinancialInstitutionIdentification4. IntrmyAgt1,
    ''' IntrmyAgt2, IntrmyAgt3 and CdtrAgt therefore share an instance only if a caller assigns the
    ''' same object to several setters.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IntrmyAgt1() As BranchAndFinancialInstitutionIdentification4
        Get
            If (Me.objIntrmyAgt1 Is Nothing) Then
                Me.objIntrmyAgt1 = New BranchAndFinancialInstitutionIdentification4()
            End If
            Return Me.objIntrmyAgt1
        End Get
        Set(ByVal value As BranchAndFinancialInstitutionIdentification4)
            Me.objIntrmyAgt1 = value
        End Set
    End Property

    ''' <summary>
    ''' Created and serialized independently of IntrmyAgt1, so reading only this property yields an
    ''' IntrmyAgt1Acct element with no IntrmyAgt1 beside it.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IntrmyAgt1Acct() As CashAccount16
        Get
            If (Me.objIntrmyAgt1Acct Is Nothing) Then
                Me.objIntrmyAgt1Acct = New CashAccount16()
            End If
            Return Me.objIntrmyAgt1Acct
        End Get
        Set(ByVal value As CashAccount16)
            Me.objIntrmyAgt1Acct = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IntrmyAgt2() As BranchAndFinancialInstitutionIdentification4
        Get
            If (Me.objIntrmyAgt2 Is Nothing) Then
                Me.objIntrmyAgt2 = New BranchAndFinancialInstitutionIdentification4()
            End If
            Return Me.objIntrmyAgt2
        End Get
        Set(ByVal value As BranchAndFinancialInstitutionIdentification4)
            Me.objIntrmyAgt2 = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IntrmyAgt2Acct() As CashAccount16
        Get
            If (Me.objIntrmyAgt2Acct Is Nothing) Then
                Me.objIntrmyAgt2Acct = New CashAccount16()
            End If
            Return Me.objIntrmyAgt2Acct
        End Get
        Set(ByVal value As CashAccount16)
            Me.objIntrmyAgt2Acct = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IntrmyAgt3() As BranchAndFinancialInstitutionIdentification4
        Get
            If (Me.objIntrmyAgt3 Is Nothing) Then
                Me.objIntrmyAgt3 = New BranchAndFinancialInstitutionIdentification4()
            End If
            Return Me.objIntrmyAgt3
        End Get
        Set(ByVal value As BranchAndFinancialInstitutionIdentification4)
            Me.objIntrmyAgt3 = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IntrmyAgt3Acct() As CashAccount16
        Get
            If (Me.objIntrmyAgt3Acct Is Nothing) Then
                Me.objIntrmyAgt3Acct = New CashAccount16()
            End If
            Return Me.objIntrmyAgt3Acct
        End Get
        Set(ByVal value As CashAccount16)
            Me.objIntrmyAgt3Acct = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CdtrAgt() As BranchAndFinancialInstitutionIdentification4
        Get
            If (Me.objCdtrAgt Is Nothing) Then
                Me.objCdtrAgt = New BranchAndFinancialInstitutionIdentification4()
            End If
            Return Me.objCdtrAgt
        End Get
        Set(ByVal value As BranchAndFinancialInstitutionIdentification4)
            Me.objCdtrAgt = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CdtrAgtAcct() As CashAccount16
        Get
            If (Me.objCdtrAgtAcct Is Nothing) Then
                Me.objCdtrAgtAcct = New CashAccount16()
            End If
            Return Me.objCdtrAgtAcct
        End Get
        Set(ByVal value As CashAccount16)
            Me.objCdtrAgtAcct = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Cdtr() As PartyIdentification32
        Get
            If (Me.objCdtr Is Nothing) Then
                Me.objCdtr = New PartyIdentification32()
            End If
            Return Me.objCdtr
        End Get
        Set(ByVal value As PartyIdentification32)
            Me.objCdtr = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CdtrAcct() As CashAccount16
        Get
            If (Me.objCdtrAcct Is Nothing) Then
                Me.objCdtrAcct = New CashAccount16()
            End If
            Return Me.objCdtrAcct
        End Get
        Set(ByVal value As CashAccount16)
            Me.objCdtrAcct = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property UltmtCdtr() As PartyIdentification32
        Get
            If (Me.objUltmtCdtr Is Nothing) Then
                Me.objUltmtCdtr = New PartyIdentification32()
            End If
            Return Me.objUltmtCdtr
        End Get
        Set(ByVal value As PartyIdentification32)
            Me.objUltmtCdtr = value
        End Set
    End Property

    ''' <summary>
    ''' Creates an empty collection on first read so callers can add items straight away. An empty
    ''' collection produces no InstrForCdtrAgt elements, so this lazy creation changes nothing in
    ''' the XML until items are added.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property InstrForCdtrAgtCollection() As InstructionForCreditorAgent1Collection
        Get
            If (Me.objInstrForCdtrAgtCollection Is Nothing) Then
                Me.objInstrForCdtrAgtCollection = New InstructionForCreditorAgent1Collection()
            End If
            Return Me.objInstrForCdtrAgtCollection
        End Get
        Set(ByVal value As InstructionForCreditorAgent1Collection)
            Me.objInstrForCdtrAgtCollection = value
        End Set
    End Property

    ''' <summary>
    ''' Pass-through with no lazy default and no Specified flag, so an unset value leaves
    ''' InstrForDbtrAgt out of the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property InstrForDbtrAgt() As String
        Get
            Return Me.objInstrForDbtrAgt
        End Get
        Set(ByVal value As String)
            Me.objInstrForDbtrAgt = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Purp() As Purpose2Choice
        Get
            If (Me.objPurp Is Nothing) Then
                Me.objPurp = New Purpose2Choice()
            End If
            Return Me.objPurp
        End Get
        Set(ByVal value As Purpose2Choice)
            Me.objPurp = value
        End Set
    End Property

    ''' <summary>
    ''' Created lazily like InstrForCdtrAgtCollection. Assigning Nothing through the setter is
    ''' allowed, and the next read then builds a new empty collection.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property RgltryRptgCollection() As RegulatoryReporting3Collection
        Get
            If (Me.objRgltryRptgCollection Is Nothing) Then
                Me.objRgltryRptgCollection = New RegulatoryReporting3Collection()
            End If
            Return Me.objRgltryRptgCollection
        End Get
        Set(ByVal value As RegulatoryReporting3Collection)
            Me.objRgltryRptgCollection = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Tax() As TaxInformation3
        Get
            If (Me.objTax Is Nothing) Then
                Me.objTax = New TaxInformation3()
            End If
            Return Me.objTax
        End Get
        Set(ByVal value As TaxInformation3)
            Me.objTax = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property RltdRmtInfCollection() As RemittanceLocation2Collection
        Get
            If (Me.objRltdRmtInfCollection Is Nothing) Then
                Me.objRltdRmtInfCollection = New RemittanceLocation2Collection()
            End If
            Return Me.objRltdRmtInfCollection
        End Get
        Set(ByVal value As RemittanceLocation2Collection)
            Me.objRltdRmtInfCollection = value
        End Set
    End Property

    ''' <summary>
    ''' Single-valued, unlike RltdRmtInfCollection, which repeats. Like the rest, it is created
    ''' lazily on first read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property RmtInf() As RemittanceInformation5
        Get
            If (Me.objRmtInf Is Nothing) Then
                Me.objRmtInf = New RemittanceInformation5()
            End If
            Return Me.objRmtInf
        End Get
        Set(ByVal value As RemittanceInformation5)
            Me.objRmtInf = value
        End Set
    End Property
End Class

''' <summary>
''' Holds a from/to date pair. Both dates start as the construction time but stay out of the XML
''' until assigned through a property, because their Specified flags start False.
''' </summary>
<Serializable(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlType(TypeName:="DatePeriodDetails", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
Public Class DatePeriodDetails

    ''' <summary>
    ''' Set to DateTime.Now whenever the object is constructed, including when the serializer
    ''' constructs it while reading. DataType date makes the serializer write only the calendar-date
    ''' part, so any time of day is dropped on output.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("FrDt", IsNullable:=False, DataType:="date", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objFrDt As Date = (System.DateTime.Now)
    ''' <summary>
    ''' While False, FrDt is omitted. The serializer raises this flag when a FrDt element is read,
    ''' and so do the FrDt and FrDtUtc setters.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public objFrDtSpecified As Boolean

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("ToDt", IsNullable:=False, DataType:="date", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objToDt As Date = (System.DateTime.Now)
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public objToDtSpecified As Boolean

    ''' <summary>
    ''' Stores the value exactly as given, with no time-zone conversion, and marks it present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property FrDt() As Date
        Get
            Return Me.objFrDt
        End Get
        Set(ByVal value As Date)
            Me.objFrDt = value
            Me.objFrDtSpecified = True
        End Set
    End Property

    ''' <summary>
    ''' UTC view over the same field: the getter converts the stored value with ToUniversalTime, and
    ''' the setter stores value.ToLocalTime. For example, in a zone at UTC+2, setting FrDtUtc to a
    ''' UTC value of 23:30 stores 01:30 on the next day. Because the element is written date-only,
    ''' the XML then shows that next day.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property FrDtUtc() As Date
        Get
            Return Me.objFrDt.ToUniversalTime
        End Get
        Set(ByVal value As Date)
            ' ToLocalTime treats a value whose Kind is Unspecified as UTC, and returns a Local
            ' value unchanged, so passing a local time here is not shifted twice.
            Me.objFrDt = (value.ToLocalTime)
            Me.objFrDtSpecified = True
        End Set
    End Property

    ''' <summary>
    ''' Works like FrDt for the end of the range. Nothing here checks that ToDt is not earlier than
    ''' FrDt.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ToDt() As Date
        Get
            Return Me.objToDt
        End Get
        Set(ByVal value As Date)
            Me.objToDt = value
            Me.objToDtSpecified = True
        End Set
    End Property

    ''' <summary>
    ''' Mirrors FrDtUtc: reads convert to UTC, and writes convert to local time before storing.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ToDtUtc() As Date
        Get
            Return Me.objToDt.ToUniversalTime
        End Get
        Set(ByVal value As Date)
            ' The stored value depends on the machine's time zone at the moment of the call. A
            ' later read through ToDt returns that local equivalent, not the value passed in.
            Me.objToDt = (value.ToLocalTime)
            Me.objToDtSpecified = True
        End Set
    End Property
End Class

''' <summary>
''' An amount adjustment with a CreditDebitCode indicator and two text parts. The amount is created
''' lazily, the indicator uses a Specified flag, and the strings are plain pass-throughs.
''' </summary>
<Serializable(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlType(TypeName:="DocumentAdjustment1", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
Public Class DocumentAdjustment1

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("Amt", GetType(ActiveOrHistoricCurrencyAndAmount), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objAmt As ActiveOrHistoricCurrencyAndAmount
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("CdtDbtInd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objCdtDbtInd As CreditDebitCode
    ''' <summary>
    ''' CdtDbtInd is written only once this is True. The CdtDbtInd setter sets it, but direct
    ''' assignment to objCdtDbtInd does not.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public objCdtDbtIndSpecified As Boolean
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("Rsn", IsNullable:=False, DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objRsn As String
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("AddtlInf", IsNullable:=False, DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objAddtlInf As String

    ''' <summary>
    ''' Reading Amt only to inspect it creates the child, so an Amt element appears in the output
    ''' even if it holds no value.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Amt() As ActiveOrHistoricCurrencyAndAmount
        Get
            If (Me.objAmt Is Nothing) Then
                Me.objAmt = New ActiveOrHistoricCurrencyAndAmount()
            End If
            Return Me.objAmt
        End Get
        Set(ByVal value As ActiveOrHistoricCurrencyAndAmount)
            Me.objAmt = value
        End Set
    End Property

    ''' <summary>
    ''' Follows the same Specified contract as ChrgBr: the getter returns the type's default until
    ''' set, and that default is not serialized.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CdtDbtInd() As CreditDebitCode
        Get
            Return Me.objCdtDbtInd
        End Get
        Set(ByVal value As CreditDebitCode)
            Me.objCdtDbtInd = value
            Me.objCdtDbtIndSpecified = True
        End Set
    End Property

    ''' <summary>
    ''' Rsn and AddtlInf have no defaults. Nothing omits each element, while an empty string writes
    ''' an empty one.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Rsn() As String
        Get
            Return Me.objRsn
        End Get
        Set(ByVal value As String)
            Me.objRsn = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property AddtlInf() As String
        Get
            Return Me.objAddtlInf
        End Get
        Set(ByVal value As String)
            Me.objAddtlInf = value
        End Set
    End Property
End Class

''' <summary>
''' Groups the payment-type settings that CreditTransferTransactionInformation10.PmtTpInf refers to.
''' Its priority follows the Specified pattern, and its three choice-typed children are created
''' lazily.
''' </summary>
<Serializable(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlType(TypeName:="PaymentTypeInformation19", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
Public Class PaymentTypeInformation19

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("InstrPrty", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objInstrPrty As Priority2Code
    ''' <summary>
    ''' Controls whether InstrPrty is written. Only the InstrPrty setter, or the serializer when it
    ''' reads the element, raises it.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public objInstrPrtySpecified As Boolean
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("SvcLvl", GetType(ServiceLevel8Choice), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objSvcLvl As ServiceLevel8Choice
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("LclInstrm", GetType(LocalInstrument2Choice), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objLclInstrm As LocalInstrument2Choice
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlElementAttribute("CtgyPurp", GetType(CategoryPurpose1Choice), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public objCtgyPurp As CategoryPurpose1Choice

    ''' <summary>
    ''' Until set, returns Priority2Code's default value and leaves it unserialized. Any assignment,
    ''' including that same default, makes InstrPrty appear.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property InstrPrty() As Priority2Code
        Get
            Return Me.objInstrPrty
        End Get
        Set(ByVal value As Priority2Code)
            Me.objInstrPrty = value
            Me.objInstrPrtySpecified = True
        End Set
    End Property

    ''' <summary>
    ''' Creates an empty ServiceLevel8Choice on first read; the content written for SvcLvl is
    ''' whatever that class serializes to.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property SvcLvl() As ServiceLevel8Choice
        Get
            If (Me.objSvcLvl Is Nothing) Then
                Me.objSvcLvl = New ServiceLevel8Choice()
            End If
            Return Me.objSvcLvl
        End Get
        Set(ByVal value As ServiceLevel8Choice)
            Me.objSvcLvl = value
        End Set
    End Property

    ''' <summary>
    ''' LclInstrm and CtgyPurp follow the same lazy rule, so each read of an unset one adds an
    ''' element to the output.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property LclInstrm() As LocalInstrument2Choice
        Get
            If (Me.objLclInstrm Is Nothing) Then
                Me.objLclInstrm = New LocalInstrument2Choice()
            End If
            Return Me.objLclInstrm
        End Get
        Set(ByVal value As LocalInstrument2Choice)
            Me.objLclInstrm = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CtgyPurp() As CategoryPurpose1Choice
        Get
            If (Me.objCtgyPurp Is Nothing) Then
                Me.objCtgyPurp = New CategoryPurpose1Choice()
            End If
            Return Me.objCtgyPurp
        End Get
        Set(ByVal value As CategoryPurpose1Choice)
            Me.objCtgyPurp = value
        End Set
    End Property
End Class
End Namespace
